' Builds a per-sale profit report for a date range, filtered optionally by an exact product ID or
' name and by one product group or one service group. On load it opens the shared MK.OleConn
' connection and defaults the range to the past month. It then fills the two group combo boxes
' from Product_Group and enables the buttons only if a permission check passes. ButtonX1 zeroes
' the summary text boxes before LoadVwList fills the grid and adds each row into those boxes.
' ButtonX2 exports the grid, and disposing the form closes the shared connection.
Imports CallaFen
Imports DevComponents.Editors
Public Class ProfitAnalysis
    ''' <summary>
    ''' Deal rows for the report come from View_Deal_Detail through mydb.Find. mybb reads
    ''' Product_Group to fill the two group lists.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_Deal_Detail")
    Dim mybb As New CallaFen.CallaFen(MK.OleConn, "Product_Group")
    ''' <summary>
    ''' Both list builders reuse this field, so after Load it holds the service groups, the last
    ''' ones loaded.
    ''' </summary>
    Dim ProductClass As New DataTable

    ''' <summary>
    ''' MK.OleConn is shared, so code that uses it after this form closes finds it closed unless it
    ''' reopens it, as this form's Load does.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens the connection only from the Closed state, so Load works whether or not another
        ' form left it open.
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now

        ' The group lists are filled before jieduanxuanxian runs, so they are already populated
        ' whenever the buttons are enabled.
        CreateProductClassList()
        CreateServerClassList()
        jieduanxuanxian()
    End Sub

    '加载浏览数据
    Sub LoadVwList()
        Dim dt As New DataTable
        Dim row As DataGridViewRow
        Dim i As Integer
        Dim SqlQuery As String

        ' Both DateDiff clauses count whole days. The first keeps deals on or after the start day
        ' and the second keeps deals on or before the end day, so the time of day is ignored at
        ' both ends.
        SqlQuery = "DateDiff('d',DEAL_DATE," & _
                                "#" & DateTime_track.Value.ToShortDateString & _
                                "#)<=0  and  DateDiff('d',DEAL_DATE," & _
                                "#" & DateTime_track1.Value.ToShortDateString & _
                                "#)>=0"

        '输入了编号
        If shangping_text1.Text <> "" Then
            ' Single quotes are doubled so the typed text stays inside the SQL literal. The text
            ' must equal either the ID or the name exactly.
            SqlQuery += " and (PRODUCT_INFO_ID='" & shangping_text1.Text.Replace("'", "''") & "' Or PRODUCT_NAME='" & shangping_text1.Text.Replace("'", "''") & "')"
        End If

        ' The CheckedChanged handlers disable the other box, so at most one group filter can be
        ' checked. The Items.Count guard means an empty list adds no group filter.
        If CheckBoxX1.Checked = True AndAlso PRODUCT_GROUP_ID.Items.Count > 0 Then
            SqlQuery &= " and PRODUCT_GROUP_NAME='" & PRODUCT_GROUP_ID.SelectedItem.ToString.Replace("'", "''") & "' "
        End If
        If CheckBoxX2.Checked = True AndAlso PRODUCT_GROUP_ID2.Items.Count > 0 Then
            SqlQuery &= " and PRODUCT_GROUP_NAME='" & PRODUCT_GROUP_ID2.SelectedItem.ToString.Replace("'", "''") & "' "
        End If

        dt = mydb.Find("", SqlQuery, "")
        ' The grid is cleared and rows are added in step with i, so Rows(i) is always the row that
        ' was just added.
        Me.DataGridViewX1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            row = Me.DataGridViewX1.Rows(i)

            row.Cells(0).Value = dt.Rows(i)("DEAL_HISTORY_ID").ToString
            row.Cells(1).Value = dt.Rows(i)("DEAL_DATETIME").ToString
            row.Cells(2).Value = dt.Rows(i)("GUIDE_NO").ToString
            row.Cells(3).Value = dt.Rows(i)("GUIDE_NAME").ToString
            row.Cells(4).Value = dt.Rows(i)("PRODUCT_INFO_ID").ToString
            row.Cells(5).Value = dt.Rows(i)("PRODUCT_GROUP_NAME").ToString
            row.Cells(6).Value = dt.Rows(i)("PRODUCT_NAME").ToString
            row.Cells(7).Value = dt.Rows(i)("BUY_COUNT").ToString
            row.Cells(8).Value = dt.Rows(i)("TOTAL_PRICE").ToString

            row.Cells(9).Value = dt.Rows(i)("Purchase_PRICE").ToString

            ' Cell 10 is the gross margin: total price minus the unit purchase price times the
            ' absolute buy count. The strings are converted to numbers implicitly. For example,
            ' total 100, purchase price 30 and count -2 give 100 - 30*2 = 40. A missing purchase
            ' price makes the margin the whole total, and a missing total makes it 0.
            If dt.Rows(i)("TOTAL_PRICE").ToString <> "" And dt.Rows(i)("Purchase_PRICE").ToString <> "" Then
                row.Cells(10).Value = dt.Rows(i)("TOTAL_PRICE").ToString - dt.Rows(i)("Purchase_PRICE").ToString * Math.Abs(CDbl(dt.Rows(i)("BUY_COUNT")))
            ElseIf dt.Rows(i)("TOTAL_PRICE").ToString <> "" And dt.Rows(i)("Purchase_PRICE").ToString = "" Then
                row.Cells(10).Value = dt.Rows(i)("TOTAL_PRICE").ToString
            Else
                row.Cells(10).Value = 0
            End If
            row.Cells(11).Value = dt.Rows(i)("Deduct_a_percentage").ToString
            row.Cells(12).Value = dt.Rows(i)("PROPORTIONAL").ToString
            row.Cells(13).Value = dt.Rows(i)("COMMISSION_MONEY").ToString

            If dt.Rows(i)("TOTAL_PRICE").ToString <> "" And dt.Rows(i)("Purchase_PRICE").ToString <> "" And dt.Rows(i)("COMMISSION_MONEY").ToString <> "" Then
                row.Cells(14).Value = dt.Rows(i)("TOTAL_PRICE").ToString - dt.Rows(i)("Purchase_PRICE").ToString * Math.Abs(CDbl(dt.Rows(i)("BUY_COUNT"))) - dt.Rows(i)("COMMISSION_MONEY").ToString
            End If

            If dt.Rows(i)("TOTAL_PRICE").ToString <> "" And dt.Rows(i)("Purchase_PRICE").ToString = "" Then
                If dt.Rows(i)("COMMISSION_MONEY").ToString <> "" Then
                    row.Cells(14).Value = dt.Rows(i)("TOTAL_PRICE").ToString - 0 - dt.Rows(i)("COMMISSION_MONEY").ToString
                Else
                    row.Cells(14).Value = dt.Rows(i)("TOTAL_PRICE").ToString - 0 - 0
                End If
            End If

            If dt.Rows(i)("TOTAL_PRICE").ToString <> "" And dt.Rows(i)("Purchase_PRICE").ToString <> "" And dt.Rows(i)("COMMISSION_MONEY").ToString = "" Then
                row.Cells(14).Value = dt.Rows(i)("TOTAL_PRICE").ToString - dt.Rows(i)("Purchase_PRICE").ToString * Math.Abs(CDbl(dt.Rows(i)("BUY_COUNT"))) - 0
            End If


            If dt.Rows(i)("TOTAL_PRICE").ToString = "" Then  '此处选开可能是插入错误数据时，所得的记录
                row.Cells(14).Value = 0
            End If

            row.Cells(15).Value = dt.Rows(i)("PAY_TYPE").ToString
            row.Cells(16).Value = dt.Rows(i)("COMMENT").ToString
            row.Cells(17).Value = dt.Rows(i)("OPERATOR_ID").ToString
            ' This is overwritten on every pass, so after the loop it shows the final row count.
            xianshi.Text = Me.DataGridViewX1.Rows.Count
            ' Each box's text and the field are added as numbers and the sum is stored back as
            ' text, so the boxes act as running totals. They must start at 0, which ButtonX1_Click
            ' ensures.
            TextBoxX_zong.Text += dt.Rows(i)("COMMISSION_MONEY")  '提成
            xiaoshuo_1.Text += dt.Rows(i)("TOTAL_PRICE")  '销售总额
            jinghuo_1.Text += dt.Rows(i)("Purchase_PRICE") * Math.Abs(CDbl(dt.Rows(i)("BUY_COUNT")))   '进货总额
            ' Gross and net totals are recomputed after every row, so after the last row they
            ' reflect the full accumulated sales, purchase and commission sums.
            MAO_MONEY.Text = xiaoshuo_1.Text - jinghuo_1.Text
            zonglirun.Text = xiaoshuo_1.Text - jinghuo_1.Text - TextBoxX_zong.Text  '总利润


        Next

        '清除系统占用
        dt = Nothing
        row = Nothing
    End Sub

    ''' <summary>
    ''' Each product group becomes a ComboItem with the name as its text and the ID in Tag. The
    ''' first item is selected so SelectedItem is set whenever LoadVwList finds items.
    ''' </summary>
    Public Sub CreateProductClassList()
        Dim cbi As ComboItem
        Dim row As DataRow

        ProductClass = GetProductClass()

        PRODUCT_GROUP_ID.Items.Clear()
        For Each row In ProductClass.Rows
            cbi = New ComboItem()
            cbi.Text = row("GROUP_NAME")
            cbi.Tag = row("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID.Items.Add(cbi)
        Next

        If PRODUCT_GROUP_ID.Items.Count > 0 Then PRODUCT_GROUP_ID.SelectedIndex = 0

    End Sub

    '服务 
    Public Sub CreateServerClassList()
        Dim cbi As ComboItem
        Dim row As DataRow

        ProductClass = GetServerClass()

        PRODUCT_GROUP_ID2.Items.Clear()
        For Each row In ProductClass.Rows
            cbi = New ComboItem()
            cbi.Text = row("GROUP_NAME")
            cbi.Tag = row("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(cbi)
        Next

        If PRODUCT_GROUP_ID2.Items.Count > 0 Then PRODUCT_GROUP_ID2.SelectedIndex = 0

    End Sub

    '获取数据  商品类别 
    Function GetProductClass() As DataTable
        Dim dt As DataTable
        ' The GROUP_Type filter keeps only the groups marked 商品. GetServerClass keeps only those
        ' marked 服务.
        dt = mybb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='商品'", "")

        Return dt
    End Function

    '获取数据  服务类别
    Function GetServerClass() As DataTable
        Dim dt As DataTable
        dt = mybb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='服务'", "")

        Return dt
    End Function
  


    ''' <summary>
    ''' The totals are reset first because LoadVwList only adds to them, so a second query would
    ''' otherwise add on top of the first.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        TextBoxX_zong.Text = 0
        xiaoshuo_1.Text = 0
        jinghuo_1.Text = 0
        MAO_MONEY.Text = 0
        xianshi.Text = 0
        zonglirun.Text = 0
        LoadVwList()
    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export needs its own SUJUDAOCHU permission on top of the one that enabled this button.
        ' The default file name ends with the current year, month and day.
        If MK.gongnenquanxian("SUJUDAOCHU") = False Then
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        Else
            Dim path As String = ""
            SaveFileDialog1.FileName = "商品销售利润分析表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                path = SaveFileDialog1.FileName
                MK.DataToExecl(Me.DataGridViewX1, path)
            End If
        End If

    End Sub


    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged

        ' Checking a box disables the other box and its combo, and unchecking re-enables them. The
        ' Indeterminate state changes nothing.
        Select Case Me.CheckBoxX1.CheckState
            Case Windows.Forms.CheckState.Checked
                Me.CheckBoxX2.Enabled = False
                Me.PRODUCT_GROUP_ID2.Enabled = False

            Case Windows.Forms.CheckState.Unchecked
                Me.CheckBoxX2.Enabled = True
                Me.PRODUCT_GROUP_ID2.Enabled = True
            Case Windows.Forms.CheckState.Indeterminate
        End Select
    End Sub

    Private Sub CheckBoxX2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX2.CheckedChanged
        Select Case Me.CheckBoxX2.CheckState
            Case Windows.Forms.CheckState.Checked
                Me.CheckBoxX1.Enabled = False
                Me.PRODUCT_GROUP_ID.Enabled = False


            Case Windows.Forms.CheckState.Unchecked
                Me.CheckBoxX1.Enabled = True
                Me.PRODUCT_GROUP_ID.Enabled = True

            Case Windows.Forms.CheckState.Indeterminate

        End Select
    End Sub
    Public Sub jieduanxuanxian() ''''分阶段显示
        ' When SHANGPINGLIREN is granted the tishi notice is hidden and both buttons work.
        ' Otherwise the notice shows and query and export stay disabled.
        If MK.gongnenquanxian("SHANGPINGLIREN") = True Then
            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False

        End If
    End Sub
End Class
