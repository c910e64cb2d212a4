' Shows two statistics views on one form: a sales list filtered by date range, guide, operator,
' product and category, and a stock list filtered by stock range, product text and category, each
' with totals in text boxes. Both loaders build an Access-style WHERE string, pass it to Find on a
' CallaFen bound to a view over the shared OleConn, and copy the returned rows into a grid by
' column position. Load opens OleConn and fills the category combos before either search can run.
' The search buttons zero their totals boxes before reloading, since the loaders only add to them.
' Exports go through DataToExecl after a permission check, and dragging PictureBox1 moves the
' form.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports CallaFen
Imports LORRIDEX.MK
Imports DevComponents.Editors

Public Class PruductStat1

#Region "变量与方法"
    ''' <summary>
    ''' The three CallaFen objects share OleConn and are bound to the deal detail view, the product
    ''' info view and the product group table; the loaders call Find on them with a column list, a
    ''' filter string and an empty third argument.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "View_Deal_Detail")
    Private myproduct As New CallaFen.CallaFen(OleConn, "View_PRODUCT_INFO")
    Private mybb As New CallaFen.CallaFen(OleConn, "Product_Group")
    Private ProductClass As New DataTable
    Private oOriginalRegion As Region = Nothing

    ''' <summary>
    ''' Window animation flags for AnimateWindow, combined with Or; the form uses blend with
    ''' activate when shown and blend with hide when closing.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here by hand, while MouseMove and MouseUp use Handles; without this
        ' line dragging never starts.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    ''' <summary>
    ''' This closes OleConn, which every CallaFen field here was given. Load reopens it if the form
    ''' is shown again.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

#End Region

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form fades in over 200 ms while being activated.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        ' The CallaFen fields were built with OleConn before this point, so it is opened here if
        ' closed.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        StarData.Value = Now()
        EndData.Value = Now()
        ' A blank entry is inserted at index 0 of the guide and operator lists so these filters
        ' can be cleared; LoadVwSumList adds no condition when their text is empty.
        Load_GUIDE(SHOPGUIDE)
        SHOPGUIDE.Items.Insert(0, "")
        SHOPGUIDE.Text = ""
        ADMIN_GRADE(OPERATOR_ID)
        OPERATOR_ID.Items.Insert(0, "")
        OPERATOR_ID.Text = ""
        TabControl1.SelectedTab = TabItem1
        ' Fills both category combos and selects their first entry before any search reads
        ' SelectedItem.
        CreateProductClassList()
    End Sub

    Public Sub LoadVwSumList()
        Dim i As Integer
        Dim mr As DataGridViewRow
        Dim Dt As New DataTable
        Dim StrSt As String
        ' DateDiff('d',DEAL_DATE,End)>=0 keeps deals on or before the end day, and
        ' DateDiff('d',DEAL_DATE,Start)<=0 keeps those on or after the start day, so both bounds
        ' are inclusive by whole day; with start and end on the same day, only that day's deals
        ' match.
        StrSt = " DateDiff('d',DEAL_DATE,#" & EndData.Value.ToShortDateString & "#)>=0  and  DateDiff('d',DEAL_DATE,#" & StarData.Value.ToShortDateString & "#)<=0"
        If SHOPGUIDE.Text <> "" Then
            ' Single quotes are doubled before the text goes into the quoted literal, so a name
            ' with an apostrophe still forms one string in the filter.
            StrSt = StrSt & " and  GUIDE_NAME='" & SHOPGUIDE.Text.Replace("'", "''") & "'  "
        End If
        If PRODUCT_INFO_ID.Text <> "" Then
            ' The same text is matched exactly against both the product ID and the product name,
            ' so either one can be typed.
            StrSt = StrSt & " and (PRODUCT_INFO_ID='" & PRODUCT_INFO_ID.Text.Replace("'", "''") & "' or  PRODUCT_NAME='" & PRODUCT_INFO_ID.Text.Replace("'", "''") & "')"
        End If
        If OPERATOR_ID.Text <> "" Then
            StrSt = StrSt & " and  OPERATOR_ID='" & OPERATOR_ID.Text.Replace("'", "''") & "'  "
        End If

        ' "全部分类" is the first item CreateProductClassList adds to each combo and means no category
        ' filter; any other selection adds an exact match on its group name.
        If PRODUCT_GROUP_ID1.Text <> "全部分类" Then
            If PRODUCT_GROUP_ID1.Items.Count > 0 Then
                StrSt = StrSt & " and  PRODUCT_GROUP_NAME='" & PRODUCT_GROUP_ID1.SelectedItem.ToString.Replace("'", "''") & "'  "
            End If
        End If


        ' Only rows of product type '商品' are kept, as in the stock list.
        StrSt = StrSt & "  and PRODUCT_Type='商品'"
        Dt = mydb.Find("", StrSt, "")
        ' The rows are cleared and then re-added, so Rows(i) is the row just added for data row i;
        ' cells are filled by position and depend on the grid's column order.
        DataGridViewX1.Rows.Clear()

        For i = 0 To Dt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            mr = DataGridViewX1.Rows(i)
            mr.Cells(0).Value = Dt.Rows(i).Item("DEAL_HISTORY_ID").ToString
            mr.Cells(1).Value = Dt.Rows(i).Item("PRODUCT_INFO_ID").ToString
            mr.Cells(2).Value = Dt.Rows(i).Item("PRODUCT_NAME").ToString
            mr.Cells(3).Value = Dt.Rows(i).Item("PRODUCT_GROUP_NAME").ToString
            mr.Cells(4).Value = Dt.Rows(i).Item("Purchase_PRICE").ToString
            mr.Cells(5).Value = Dt.Rows(i).Item("ORIGINAL_PRICE").ToString
            mr.Cells(6).Value = Dt.Rows(i).Item("DEAR_PRICE").ToString
            mr.Cells(7).Value = Dt.Rows(i).Item("BUY_COUNT").ToString
            mr.Cells(8).Value = Dt.Rows(i).Item("TOTAL_PRICE").ToString
            mr.Cells(9).Value = Dt.Rows(i).Item("DEAL_DATETIME").ToString
            mr.Cells(10).Value = Dt.Rows(i).Item("GUIDE_NAME").ToString
            mr.Cells(11).Value = Dt.Rows(i).Item("PAY_TYPE").ToString
            mr.Cells(12).Value = Dt.Rows(i).Item("OPERATOR_ID").ToString

            ' The text boxes hold running sums. With late binding, the string plus the field value
            ' is added numerically, so "0" + 12.5 gives 12.5 and a following 7.5 gives 20.
            ' ButtonX4 sets them to 0 first, because this loop only adds.
            TOTAL_PRICE.Text = TOTAL_PRICE.Text + Dt.Rows(i).Item("TOTAL_PRICE")
            BUY_COUNT.Text = BUY_COUNT.Text + Dt.Rows(i).Item("BUY_COUNT")
            ' A blank purchase price counts as zero, so such a row adds nothing to the
            ' purchase-cost total but still counts in sales and quantity; a price of 3 with a
            ' count of 4 adds 12.
            If Dt.Rows(i).Item("Purchase_PRICE").ToString = "" Then
                jinghuo_Total.Text = jinghuo_Total.Text + 0 * Dt.Rows(i).Item("BUY_COUNT")
            Else
                jinghuo_Total.Text = jinghuo_Total.Text + Dt.Rows(i).Item("Purchase_PRICE") * Dt.Rows(i).Item("BUY_COUNT")
            End If


        Next
        Dt = Nothing
        mr = Nothing
    End Sub

    Public Sub LoadProductList()
        Dim i As Integer
        Dim mr As DataGridViewRow
        Dim Dt As New DataTable
        Dim StrSt As String

        ' Both stock bounds are inclusive; with 0 and 10, a product holding exactly 10 units is
        ' listed.
        StrSt = " STOCK_NUM>=" & StarSTOCK_NUM.Value.ToString & " and  STOCK_NUM<=" & EndSTOCK_NUM.Value.ToString

        If PRODUCT_NO.Text <> "" Then
            ' The text matches the product number or barcode exactly, or appears anywhere in the
            ' name through LIKE with % on both sides.
            StrSt = StrSt & " and  (PRODUCT_NO='" & PRODUCT_NO.Text.Replace("'", "''") & "' or  PRODUCT_NAME like'%" & PRODUCT_NO.Text.Replace("'", "''") & "%' or Bar_Code='" & PRODUCT_NO.Text.Replace("'", "''") & "' )"
        End If
        If PRODUCT_GROUP_ID2.Text <> "全部分类" Then
            If PRODUCT_GROUP_ID2.Items.Count > 0 Then
                StrSt = StrSt & " and  GROUP_NAME='" & PRODUCT_GROUP_ID2.SelectedItem.ToString.Replace("'", "''") & "'"
            End If
        End If
        StrSt = StrSt & "  and PRODUCT_Type='商品'"
        Dt = myproduct.Find("", StrSt, "")
        DataGridViewX2.Rows.Clear()
        For i = 0 To Dt.Rows.Count - 1
            DataGridViewX2.Rows.Add()
            mr = DataGridViewX2.Rows(i)
            mr.Cells(0).Value = Dt.Rows(i).Item("PRODUCT_NO").ToString
            mr.Cells(1).Value = Dt.Rows(i).Item("Bar_Code").ToString
            mr.Cells(2).Value = Dt.Rows(i).Item("PRODUCT_NAME").ToString
            mr.Cells(3).Value = Dt.Rows(i).Item("GROUP_NAME").ToString
            mr.Cells(4).Value = Dt.Rows(i).Item("SALE_PRICE").ToString
            mr.Cells(5).Value = Dt.Rows(i).Item("STOCK_NUM").ToString
            mr.Cells(6).Value = Dt.Rows(i).Item("STORAGE_UNITS").ToString
            mr.Cells(7).Value = Dt.Rows(i).Item("Min_STOCK_NUM").ToString
            mr.Cells(8).Value = Dt.Rows(i).Item("Deduct_a_percentage").ToString
            mr.Cells(9).Value = Dt.Rows(i).Item("Purchase_PRICE").ToString

            ' The totals are stock value at sale price, units in stock and stock value at purchase
            ' price. If any step throws, the rest of that row's totals are skipped and the loop
            ' continues; the grid row is already filled.
            Try
                TextBoxX3.Text = TextBoxX3.Text + (Dt.Rows(i).Item("SALE_PRICE") * Dt.Rows(i).Item("STOCK_NUM"))
                TextBoxX1.Text = TextBoxX1.Text + Dt.Rows(i).Item("STOCK_NUM")
                If Dt.Rows(i).Item("Purchase_PRICE").ToString = "" Then
                    TextBoxX2.Text = TextBoxX2.Text + 0 * Dt.Rows(i).Item("STOCK_NUM")
                Else
                    TextBoxX2.Text = TextBoxX2.Text + Dt.Rows(i).Item("Purchase_PRICE") * Dt.Rows(i).Item("STOCK_NUM")
                End If

            Catch ex As Exception

            End Try
        Next
        ' The product count is taken from the grid's row count after the loop.
        TextBoxX4.Text = DataGridViewX2.Rows.Count

        Dt = Nothing
        mr = Nothing
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Zeroing first is needed because LoadVwSumList only adds to these boxes; a second search
        ' without it would add onto the earlier totals.
        TOTAL_PRICE.Text = 0
        BUY_COUNT.Text = 0
        jinghuo_Total.Text = 0
        LoadVwSumList()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' The export runs only when MK.gongnenquanxian returns True for this key; otherwise a
        ' no-permission message is shown and nothing is written.
        If MK.gongnenquanxian("SUJUDAOCHU") Then
            Dim ReportFileName As String = ""
            ' The default file name is the report title plus the current year, month and day with
            ' 年, 月 and 日 and no zero padding; month 3, day 5 gives 3月5日.
            SaveFileDialog1.FileName = "商品销售统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ReportFileName = SaveFileDialog1.FileName
                ' The grid is exported as displayed, so the file reflects the last search.
                DataToExecl(DataGridViewX1, ReportFileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Same reset as ButtonX4, for the stock totals; LoadProductList overwrites TextBoxX4 with
        ' the row count anyway.
        TextBoxX3.Text = 0
        TextBoxX1.Text = 0
        TextBoxX2.Text = 0
        TextBoxX4.Text = 0
        LoadProductList()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If MK.gongnenquanxian("SUJUDAOCHU") Then
            Dim ReportFileName As String = ""
            SaveFileDialog1.FileName = "商品库存统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ReportFileName = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX2, ReportFileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Public Sub CreateProductClassList()
        ' The fetched groups are kept in the ProductClass field.
        ProductClass = GetProductClass()
        Dim mi As DevComponents.Editors.ComboItem
        Dim roo As DataRow
        PRODUCT_GROUP_ID1.Items.Clear()
        PRODUCT_GROUP_ID2.Items.Clear()
        PRODUCT_GROUP_ID2.Items.Add("全部分类")
        PRODUCT_GROUP_ID1.Items.Add("全部分类")
        For Each roo In ProductClass.Rows

            ' Each group gets one ComboItem, with its name as Text and its group ID as Tag; the
            ' same instance is added to both combos.
            mi = New DevComponents.Editors.ComboItem
            mi.Text = roo.Item("GROUP_NAME")
            mi.Tag = roo.Item("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(mi)
            PRODUCT_GROUP_ID1.Items.Add(mi)
        Next
        ' Each combo holds at least the "全部分类" entry here, so index 0 selects it and searches
        ' start without a category filter.
        If PRODUCT_GROUP_ID1.Items.Count > 0 Then
            PRODUCT_GROUP_ID1.SelectedIndex = 0
        End If
        If PRODUCT_GROUP_ID2.Items.Count > 0 Then
            PRODUCT_GROUP_ID2.SelectedIndex = 0
        End If
    End Sub
    Public Function GetProductClass() As DataTable
        ' Requests only the ID and name columns, limited to groups of type '商品'.
        Return mybb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='商品'", "")
    End Function
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' The form fades out over 100 ms before closing.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub


#Region "鼠标拖动PictureBox1"

    ''' <summary>
    ''' MouseDown sets this flag and MouseUp clears it; MouseMove moves the form only while it is
    ''' set.
    ''' </summary>
    Dim bFormDragging As Boolean = False 'determine if we should be moving the form
    ''' <summary>
    ''' The click position in PictureBox1 coordinates, kept as the offset between the cursor and the
    ''' form during a drag.
    ''' </summary>
    Dim oPointClicked As Point 'holds the point that is clicked on the picturebox


    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point

            'Screen because the the coordinate from the mousemove event are from the picturebox!
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))

            'the add the offset
            oPointMoveTo.Offset(oPointClicked.X * -1, _
                        (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)

            ' The new location is the cursor point converted with the form's PointToScreen, minus
            ' the click offset and the caption and border heights; a click at (10,5) with a
            ' 23-pixel caption and a 1-pixel border subtracts (10,29).
            Me.Location = oPointMoveTo
        End If
    End Sub


    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' == Mouse up then stop moving the form as the button isn't clicked anymore==
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Hovering over either close image shows PictureBox5, and leaving PictureBox5 hides it
        ' again, so it is visible only while the pointer is over it or PictureBox4.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
#End Region

End Class
