' Shows two product statistics grids, one for sales and one for stock. The load handler opens the
' shared MK connection, fills the guide, operator and group pickers, and shows the first tab.
' ButtonX4 and ButtonX2 zero their total boxes and then call LoadVwSumList or LoadProductList.
' Those methods build a WHERE clause from the filter controls, query a view through CallaFen and
' fill the grid row by row while adding up totals. ButtonX3 and ButtonX1 export a grid to a file
' when the export permission check passes, and disposing the form closes the connection.
Imports DevComponents.DotNetBar

Public Class PruductStat
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_Deal_Detail")   '交易历史表数据操作类
    Dim myproduct As New CallaFen.CallaFen(MK.OleConn, "View_PRODUCT_INFO")  '产品信息表数据操作类
    ''' <summary>
    ''' Reads the Product_Group table and is used only by GetProductClass to list the groups.
    ''' </summary>
    Dim mybb As New CallaFen.CallaFen(MK.OleConn, "Product_Group")
    ''' <summary>
    ''' Holds the group rows last loaded by CreateProductClassList.
    ''' </summary>
    Private ProductClass As New DataTable
  
    ''' <summary>
    ''' The connection is held on MK rather than on this form, so closing it here closes it for
    ''' every other user of MK.OleConn as well.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If


    End Sub

    ''' <summary>
    ''' The connection must be open before any query, since the three CallaFen objects are built
    ''' with it when the form is created.
    ''' </summary>
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        StarData.Value = Now
        EndData.Value = Now
        MK.Load_GUIDE(SHOPGUIDE)
        ' An empty first entry lets the user clear the guide filter, because LoadVwSumList skips
        ' the filter when Text is "".
        SHOPGUIDE.Items.Insert(0, "")
        SHOPGUIDE.Text = ""
        MK.ADMIN_GRADE(OPERATOR_ID)
        OPERATOR_ID.Items.Insert(0, "")
        OPERATOR_ID.Text = ""
        TabControl1.SelectedTab = TabItem1

        CreateProductClassList() '加载分类及结果列表<---显示统计结果

    End Sub
    ''' <summary>
    ''' Builds the WHERE text step by step; every user value has its single quotes doubled so it
    ''' stays inside the quoted SQL literal.
    ''' </summary>
    Public Sub LoadVwSumList() '<-------------加载统计结果
        Dim dt As New DataTable, t As String
        ' Keeps deals from the start day through the end day, whole days included. With start the
        ' 3rd, end the 5th and a deal on the 4th, DateDiff to the end gives 1 (>=0) and to the
        ' start gives -1 (<=0), so the deal is kept.
        t = " DateDiff('d',DEAL_DATE,#" & EndData.Value.ToShortDateString & "#)>=0  and  DateDiff('d',DEAL_DATE,#" & StarData.Value.ToShortDateString & "#)<=0"

        If SHOPGUIDE.Text <> "" Then

            t = t & " and  GUIDE_NAME='" & SHOPGUIDE.Text.Replace("'", "''") & "'  "

        End If
        If PRODUCT_INFO_ID.Text <> "" Then

            ' One box matches either the exact product ID or the exact product name.
            t = t & " and (PRODUCT_INFO_ID='" & PRODUCT_INFO_ID.Text.Replace("'", "''") & "' or  PRODUCT_NAME='" & PRODUCT_INFO_ID.Text.Replace("'", "''") & "')"

        End If
        If OPERATOR_ID.Text <> "" Then

            t = t & " and  OPERATOR_ID='" & OPERATOR_ID.Text.Replace("'", "''") & "'  "

        End If
        ' The group filter is added only when something other than the "全部分类" entry is chosen.
        If PRODUCT_GROUP_ID1.Text <> "全部分类" AndAlso PRODUCT_GROUP_ID1.Items.Count > 0 Then

            t = t & " and  PRODUCT_GROUP_NAME='" & PRODUCT_GROUP_ID1.SelectedItem.ToString.Replace("'", "''") & "'  "


        End If

        t &= "  and PRODUCT_Type='商品'"
        dt = mydb.Find("", t, "")
        DataGridViewX1.Rows.Clear()
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            With DataGridViewX1.Rows(i)
                .Cells(0).Value = dt.Rows(i).Item("DEAL_HISTORY_ID").ToString
                .Cells(1).Value = dt.Rows(i).Item("PRODUCT_INFO_ID").ToString
                .Cells(2).Value = dt.Rows(i).Item("PRODUCT_NAME").ToString
                .Cells(3).Value = dt.Rows(i).Item("PRODUCT_GROUP_NAME").ToString
                .Cells(4).Value = dt.Rows(i).Item("Purchase_PRICE").ToString
                .Cells(5).Value = dt.Rows(i).Item("ORIGINAL_PRICE").ToString
                .Cells(6).Value = dt.Rows(i).Item("DEAR_PRICE").ToString
                .Cells(7).Value = dt.Rows(i).Item("BUY_COUNT").ToString
                .Cells(8).Value = dt.Rows(i).Item("TOTAL_PRICE").ToString
                .Cells(9).Value = dt.Rows(i).Item("DEAL_DATETIME").ToString
                .Cells(10).Value = dt.Rows(i).Item("GUIDE_NAME").ToString
                .Cells(11).Value = dt.Rows(i).Item("PAY_TYPE").ToString
                .Cells(12).Value = dt.Rows(i).Item("OPERATOR_ID").ToString
                ' Totals are added onto the text boxes' current Text, which is why ButtonX4 sets
                ' them to 0 first; without that reset, a second search would add onto the earlier
                ' totals.
                TOTAL_PRICE.Text += dt.Rows(i).Item("TOTAL_PRICE")
                BUY_COUNT.Text += dt.Rows(i).Item("BUY_COUNT")
                ' An empty purchase price adds zero to the purchase cost total, so the row's
                ' quantity is not counted with an unknown price.
                If dt.Rows(i).Item("Purchase_PRICE").ToString = "" Then

                    jinghuo_Total.Text += 0 * dt.Rows(i).Item("BUY_COUNT")
                Else

                    jinghuo_Total.Text += dt.Rows(i).Item("Purchase_PRICE") * dt.Rows(i).Item("BUY_COUNT")
                End If


            End With
        Next
        dt = Nothing

    End Sub
    Public Sub LoadProductList()
        Dim dt As New DataTable
        Dim t As String
        ' The stock range is inclusive at both ends and comes from the two numeric inputs.
        t = " STOCK_NUM>=" & StarSTOCK_NUM.Value.ToString & " and  STOCK_NUM<=" & EndSTOCK_NUM.Value.ToString
        If PRODUCT_NO.Text <> "" Then

            ' One box matches an exact product number, an exact barcode, or any name that contains
            ' the text.
            t = t & " and  (PRODUCT_NO='" & PRODUCT_NO.Text.Replace("'", "''") & "' or  PRODUCT_NAME like'%" & PRODUCT_NO.Text.Replace("'", "''") & "%' or Bar_Code='" & PRODUCT_NO.Text.Replace("'", "''") & "' )"

        End If

     
        If PRODUCT_GROUP_ID2.Text <> "全部分类" AndAlso PRODUCT_GROUP_ID2.Items.Count > 0 Then
            t = t & " and  GROUP_NAME='" & PRODUCT_GROUP_ID2.SelectedItem.ToString.Replace("'", "''") & "'"

        End If
        t &= "  and PRODUCT_Type='商品'"
        dt = myproduct.Find("", t, "")

        DataGridViewX2.Rows.Clear()
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            DataGridViewX2.Rows.Add()
            With DataGridViewX2.Rows(i)
                .Cells(0).Value = dt.Rows(i).Item("PRODUCT_NO").ToString
                .Cells(1).Value = dt.Rows(i).Item("Bar_Code").ToString
                .Cells(2).Value = dt.Rows(i).Item("PRODUCT_NAME").ToString
                .Cells(3).Value = dt.Rows(i).Item("GROUP_NAME").ToString
                .Cells(4).Value = dt.Rows(i).Item("SALE_PRICE").ToString
                .Cells(5).Value = dt.Rows(i).Item("STOCK_NUM").ToString
                .Cells(6).Value = dt.Rows(i).Item("STORAGE_UNITS").ToString
                .Cells(7).Value = dt.Rows(i).Item("Min_STOCK_NUM").ToString
                .Cells(8).Value = dt.Rows(i).Item("Deduct_a_percentage").ToString
                .Cells(9).Value = dt.Rows(i).Item("Purchase_PRICE").ToString
                ' An error in a row's arithmetic is caught and ignored, so the loop goes on. The
                ' row stays in the grid, but its remaining totals are skipped.
                Try
                    If dt.Rows(i).Item("SALE_PRICE").ToString <> "" Then
                        TextBoxX3.Text += dt.Rows(i).Item("SALE_PRICE") * dt.Rows(i).Item("STOCK_NUM")
                    End If
                    TextBoxX1.Text += dt.Rows(i).Item("STOCK_NUM")
                    If dt.Rows(i).Item("Purchase_PRICE").ToString = "" Then
                        TextBoxX2.Text += 0 * dt.Rows(i).Item("STOCK_NUM")
                    Else
                        TextBoxX2.Text += dt.Rows(i).Item("Purchase_PRICE") * dt.Rows(i).Item("STOCK_NUM")
                    End If


                Catch ex As Exception

                End Try

            End With
        Next
        ' The product count is the number of grid rows after the fill.
        TextBoxX4.Text = Me.DataGridViewX2.Rows.Count
        dt = Nothing
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Zeroes the totals so that LoadVwSumList adds onto a fresh base.
        TOTAL_PRICE.Text = 0
        BUY_COUNT.Text = 0
        jinghuo_Total.Text = 0
        LoadVwSumList()
    End Sub


    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Export runs only when MK.gongnenquanxian returns True for "SUJUDAOCHU"; otherwise only a
        ' message box is shown.
        If MK.gongnenquanxian("SUJUDAOCHU") = True Then
            Dim execlname As String = ""
            ' The suggested file name ends with today's year, month and day.
            SaveFileDialog1.FileName = "商品销售统计_" & Year(Now) & "年" & Month(Now) & "月" & Microsoft.VisualBasic.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                execlname = SaveFileDialog1.FileName
                MK.DataToExecl(DataGridViewX1, execlname)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' All four stock totals are reset before LoadProductList adds onto them.
        TextBoxX3.Text = 0
        TextBoxX1.Text = 0
        TextBoxX2.Text = 0
        TextBoxX4.Text = 0
        LoadProductList()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If MK.gongnenquanxian("SUJUDAOCHU") = True Then
            Dim execlname As String = ""
            SaveFileDialog1.FileName = "商品库存统计_" & Year(Now) & "年" & Month(Now) & "月" & Microsoft.VisualBasic.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                execlname = SaveFileDialog1.FileName
                MK.DataToExecl(DataGridViewX2, execlname)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub 

    ''' <summary>
    ''' Both group pickers get "全部分类" at index 0, then one ComboItem per group row, with the name as
    ''' text and the group ID as tag.
    ''' </summary>
    Public Sub CreateProductClassList() '<--加载分类及结果列表
       
        ProductClass = GetProductClass()
        PRODUCT_GROUP_ID1.Items.Clear()
        PRODUCT_GROUP_ID2.Items.Clear()
        PRODUCT_GROUP_ID2.Items.Add("全部分类")
        PRODUCT_GROUP_ID1.Items.Add("全部分类")
        For Each myRow As DataRow In ProductClass.Rows
            Dim item As New DevComponents.Editors.ComboItem
            item.Text = myRow("GROUP_NAME")
            item.Tag = myRow("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(item)
            ' The same ComboItem object is added to both pickers.
            PRODUCT_GROUP_ID1.Items.Add(item)
        Next

        If PRODUCT_GROUP_ID1.Items.Count > 0 Then
            ' Selecting index 0 picks "全部分类", so neither list is filtered by group at first.
            PRODUCT_GROUP_ID1.SelectedIndex = 0
        End If
        If PRODUCT_GROUP_ID2.Items.Count > 0 Then
            PRODUCT_GROUP_ID2.SelectedIndex = 0
        End If

    End Sub

    Public Function GetProductClass() As DataTable
        ' Returns only the ID and name columns, and only for groups whose type matches the product
        ' type both lists filter on.
        Return mybb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='商品'", "")
    End Function
End Class
