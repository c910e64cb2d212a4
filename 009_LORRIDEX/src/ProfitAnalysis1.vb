' Builds a deal profit report in a borderless window. On load it fades in, opens OleConn and sets
' a one-month date range. It then fills two group combos from Product_Group and enables the query
' and export buttons only if gongnenquanxian grants SHANGPINGLIREN. ButtonX1 zeroes the summary
' boxes and calls LoadVwList, which filters View_Deal_Detail, fills DataGridViewX1 with per-row
' gross and net profit and accumulates the totals. ButtonX2 exports the grid, PictureBox1 drags
' the window, and PictureBox4/5 close it with a fade.
Imports CallaFen.CallaFen
Imports MoneyBox
Imports System.Data.OleDb
Partial Public Class ProfitAnalysis1
    '定义窗体透明无边框相关结构和方法
    Private mydb As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "View_Deal_Detail")
    Private mybb As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "Product_Group")
    ''' <summary>
    ''' Both list builders overwrite this field, so after Load it holds the service groups.
    ''' </summary>
    Private ProductClass As New DataTable
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' MouseDown sets these, MouseMove reads them and MouseUp clears the flag.
    ''' </summary>
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point
    ''' <summary>
    ''' Win32 AnimateWindow flags; each is a distinct bit, so adding them as done below is the same
    ''' as combining them with Or.
    ''' </summary>
    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    Const AW_VER_POSITIVE As Integer = &H4
    Const AW_VER_NEGATIVE As Integer = &H8
    Const AW_CENTER As Integer = &H10
    Const AW_HIDE As Integer = &H10000
    Const AW_ACTIVATE As Integer = &H20000
    Const AW_SLIDE As Integer = &H40000
    Const AW_BLEND As Integer = &H80000
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Public Sub New()
        InitializeComponent()
        ' PictureBox1 MouseDown has no Handles clause, so without this line dragging never starts.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    ''' <summary>
    ''' The shared OleConn is closed only if it is still open.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub
    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 200 ms fade-in as the form appears.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        Me.UpdateStyles()
        ' OleConn, which mydb and mybb were built with, is opened before the group lists are
        ' queried below.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()

        ' The default range runs from one month back up to today, both days included by the filter
        ' in LoadVwList.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
        CreateProductClassList()
        CreateServerClassList()
        ' This runs after the lists are filled; without permission both buttons stay disabled, so
        ' LoadVwList and the export can't be reached.
        jieduanxuanxian()

    End Sub
    Public Sub LoadVwList()
        Dim rs As New DataTable
        Dim i As Integer = 0
        Dim row As DataGridViewRow
        ' DateDiff('d',DEAL_DATE,start)<=0 keeps deals on or after the start day, and the second
        ' test keeps those on or before the end day; e.g. start 1 March and DEAL_DATE 5 March
        ' gives -4, so the deal is kept.
        Dim where As String = "DateDiff('d',DEAL_DATE,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',DEAL_DATE,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        ' The text matches either the product ID or the exact product name; single quotes are
        ' doubled so the text stays inside the literal.
        If shangping_text1.Text <> "" Then
            where += " and (PRODUCT_INFO_ID='" & shangping_text1.Text.Replace("'", "''") & "' Or PRODUCT_NAME='" & shangping_text1.Text.Replace("'", "''") & "')"
        End If
        ' The checkbox handlers keep only one box enabled at a time, so at most one group
        ' condition is added, taken from the first combo's selection.
        If CheckBoxX1.Checked Then
            If PRODUCT_GROUP_ID.Items.Count > 0 Then
                where += " and PRODUCT_GROUP_NAME='" & PRODUCT_GROUP_ID.SelectedItem.ToString.Replace("'", "''") & "' "
            End If
        End If
        If CheckBoxX2.Checked Then
            If PRODUCT_GROUP_ID2.Items.Count > 0 Then
                where += " and PRODUCT_GROUP_NAME='" & PRODUCT_GROUP_ID2.SelectedItem.ToString.Replace("'", "''") & "' "
            End If
        End If
        rs = mydb.Find("", where, "")
        ' The grid is rebuilt from scratch, so grid row i always lines up with result row i.
        Me.DataGridViewX1.Rows.Clear()
        For i = 0 To rs.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            row = Me.DataGridViewX1.Rows(i)
            row.Cells(0).Value = rs.Rows(i).Item("DEAL_HISTORY_ID").ToString
            row.Cells(1).Value = rs.Rows(i).Item("DEAL_DATETIME").ToString
            row.Cells(2).Value = rs.Rows(i).Item("GUIDE_NO").ToString
            row.Cells(3).Value = rs.Rows(i).Item("GUIDE_NAME").ToString
            row.Cells(4).Value = rs.Rows(i).Item("PRODUCT_INFO_ID").ToString
            row.Cells(5).Value = rs.Rows(i).Item("PRODUCT_GROUP_NAME").ToString
            row.Cells(6).Value = rs.Rows(i).Item("PRODUCT_NAME").ToString
            row.Cells(7).Value = rs.Rows(i).Item("BUY_COUNT").ToString
            row.Cells(8).Value = rs.Rows(i).Item("TOTAL_PRICE").ToString
            row.Cells(9).Value = rs.Rows(i).Item("Purchase_PRICE").ToString
            ' Gross profit is the sale total minus the unit purchase price times the absolute
            ' quantity, with VB converting the text values to numbers. E.g. TOTAL_PRICE 100,
            ' Purchase_PRICE 30 and BUY_COUNT -2 gives 100 - 30*2 = 40. A missing purchase price
            ' yields the whole total, and a missing total yields 0.
            If (rs.Rows(i).Item("TOTAL_PRICE").ToString <> "") And (rs.Rows(i).Item("Purchase_PRICE").ToString <> "") Then
                row.Cells(10).Value = rs.Rows(i).Item("TOTAL_PRICE").ToString - rs.Rows(i).Item("Purchase_PRICE").ToString * Math.Abs(CDbl(rs.Rows(i).Item("BUY_COUNT")))
            ElseIf (rs.Rows(i).Item("TOTAL_PRICE").ToString <> "") And (rs.Rows(i).Item("Purchase_PRICE").ToString = "") Then
                row.Cells(10).Value = rs.Rows(i).Item("TOTAL_PRICE").ToString
            Else
                row.Cells(10).Value = 0
            End If
            row.Cells(11).Value = rs.Rows(i).Item("Deduct_a_percentage").ToString
            row.Cells(12).Value = rs.Rows(i).Item("PROPORTIONAL").ToString
            row.Cells(13).Value = rs.Rows(i).Item("COMMISSION_MONEY").ToString
            ' Net profit also subtracts COMMISSION_MONEY, so the example above with a commission
            ' of 5 gives 35. The following Ifs cover disjoint cases, treating a missing purchase
            ' price or commission as 0 and forcing 0 when the total is missing.
            If (rs.Rows(i).Item("TOTAL_PRICE").ToString <> "") And (rs.Rows(i).Item("Purchase_PRICE").ToString <> "") And (rs.Rows(i).Item("COMMISSION_MONEY").ToString <> "") Then
                row.Cells(14).Value = rs.Rows(i).Item("TOTAL_PRICE").ToString - rs.Rows(i).Item("Purchase_PRICE").ToString * Math.Abs(CDbl(rs.Rows(i).Item("BUY_COUNT"))) - rs.Rows(i).Item("COMMISSION_MONEY").ToString
            End If
            If (rs.Rows(i).Item("TOTAL_PRICE").ToString <> "") And (rs.Rows(i).Item("Purchase_PRICE").ToString = "") Then
                If rs.Rows(i).Item("COMMISSION_MONEY").ToString <> "" Then
                    row.Cells(14).Value = rs.Rows(i).Item("TOTAL_PRICE").ToString - 0 - rs.Rows(i).Item("COMMISSION_MONEY").ToString
                Else
                    row.Cells(14).Value = rs.Rows(i).Item("TOTAL_PRICE").ToString - 0 - 0
                End If
            End If
            If (rs.Rows(i).Item("TOTAL_PRICE").ToString <> "") And (rs.Rows(i).Item("Purchase_PRICE").ToString <> "") And (rs.Rows(i).Item("COMMISSION_MONEY").ToString = "") Then
                row.Cells(14).Value = rs.Rows(i).Item("TOTAL_PRICE").ToString - rs.Rows(i).Item("Purchase_PRICE").ToString * Math.Abs(CDbl(rs.Rows(i).Item("BUY_COUNT"))) - 0
            End If
            If (rs.Rows(i).Item("TOTAL_PRICE").ToString = "") Then
                row.Cells(14).Value = 0
            End If
            row.Cells(15).Value = rs.Rows(i).Item("PAY_TYPE").ToString
            row.Cells(16).Value = rs.Rows(i).Item("COMMENT").ToString
            row.Cells(17).Value = rs.Rows(i).Item("OPERATOR_ID").ToString

            ' The count is refreshed on every row and ends at the grid's row count.
            xianshi.Text = Me.DataGridViewX1.Rows.Count
            ' The totals add onto the current text, so they rely on it holding a number; ButtonX1
            ' sets it to 0 first so each query starts from zero.
            TextBoxX_zong.Text = TextBoxX_zong.Text + rs.Rows(i).Item("COMMISSION_MONEY") ''提成总金额
            xiaoshuo_1.Text = xiaoshuo_1.Text + rs.Rows(i).Item("TOTAL_PRICE")           ''小计
            jinghuo_1.Text = jinghuo_1.Text + rs.Rows(i).Item("Purchase_PRICE") * Math.Abs(CDbl(rs.Rows(i).Item("BUY_COUNT"))) '进货价格
            ' Gross and net totals are recomputed from the running subtotals, ending at sales
            ' minus purchases, and then minus commissions.
            MAO_MONEY.Text = xiaoshuo_1.Text - jinghuo_1.Text                          ''总毛利润
            zonglirun.Text = xiaoshuo_1.Text - jinghuo_1.Text - TextBoxX_zong.Text     ''总纯利润
        Next
        rs = Nothing
        row = Nothing
    End Sub
    ''' <summary>
    ''' Each item shows GROUP_NAME and carries the group ID in Tag; the first is selected so
    ''' LoadVwList always finds a selection.
    ''' </summary>
    Public Sub CreateProductClassList()
        Dim item As DevComponents.Editors.ComboItem
        ProductClass = GetProductClass()
        PRODUCT_GROUP_ID.Items.Clear()
        For Each row As DataRow In ProductClass.Rows
            item = New DevComponents.Editors.ComboItem
            item.Text = row.Item("GROUP_NAME")
            item.Tag = row("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID.Items.Add(item)
        Next
        If PRODUCT_GROUP_ID.Items.Count > 0 Then
            PRODUCT_GROUP_ID.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Same as CreateProductClassList, but fills PRODUCT_GROUP_ID2 with service groups.
    ''' </summary>
    Public Sub CreateServerClassList()
        Dim item As DevComponents.Editors.ComboItem
        ProductClass = GetServerClass()
        PRODUCT_GROUP_ID2.Items.Clear()
        For Each row As DataRow In ProductClass.Rows
            item = New DevComponents.Editors.ComboItem
            item.Text = row.Item("GROUP_NAME")
            item.Tag = row("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(item)
        Next
        If PRODUCT_GROUP_ID2.Items.Count > 0 Then
            PRODUCT_GROUP_ID2.SelectedIndex = 0
        End If

    End Sub


    Public Function GetProductClass() As DataTable
        ' Only the ID and name columns are requested, restricted to GROUP_Type '商品'.
        Return mybb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='商品'", "")
    End Function
    Public Function GetServerClass() As DataTable
        Return mybb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='服务'", "")
    End Function


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.TextBoxX_zong.Text = 0
        Me.xiaoshuo_1.Text = 0
        Me.jinghuo_1.Text = 0
        Me.MAO_MONEY.Text = 0
        ' An empty result never enters the loop, so resetting here makes it show 0 rows instead of
        ' the previous count.
        Me.xianshi.Text = 0
        Me.zonglirun.Text = 0
        LoadVwList()

    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export needs the SUJUDAOCHU permission; otherwise only the message box is shown.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim plfilename As String = ""
            ' The default file name is a fixed prefix followed by today's year, month and day.
            SaveFileDialog1.FileName = "商品销售利润分析表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                plfilename = SaveFileDialog1.FileName
                MK.DataToExecl(Me.DataGridViewX1, plfilename)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged
        ' Checking a box disables the other box and its combo, and unchecking re-enables them;
        ' Indeterminate leaves both as they are.
        Select Case CheckBoxX1.CheckState
            Case CheckState.Checked
                CheckBoxX2.Enabled = False
                PRODUCT_GROUP_ID2.Enabled = False
            Case CheckState.Unchecked
                CheckBoxX2.Enabled = True
                PRODUCT_GROUP_ID2.Enabled = True
            Case CheckState.Indeterminate
        End Select
    End Sub

    Private Sub CheckBoxX2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxX2.CheckedChanged
        Select Case CheckBoxX2.CheckState
            Case CheckState.Checked
                CheckBoxX1.Enabled = False
                PRODUCT_GROUP_ID.Enabled = False
            Case CheckState.Unchecked
                CheckBoxX1.Enabled = True
                PRODUCT_GROUP_ID.Enabled = True
            Case CheckState.Indeterminate
        End Select
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' 100 ms fade-out before closing; clicks on both PictureBox4 and PictureBox5 end here.
        AnimateWindow(Me.Handle, 100, AW_BLEND + AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            ' The new location is the cursor in screen coordinates, shifted back by the click
            ' offset and further up by caption and border height. E.g. a click at (50,10) and a
            ' screen cursor at (400,300), with caption 23 and border 1, give (350,266).
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            oPointMoveTo.Offset(oPointClicked.X * -1,
                (oPointClicked.Y + _
                SystemInformation.CaptionHeight + _
                SystemInformation.BorderSize.Height) * -1)

            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 appears while the mouse is over PictureBox4 or itself, and hides once it
        ' leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    Public Sub jieduanxuanxian()
        ' The SHANGPINGLIREN permission decides together whether tishi is hidden and whether both
        ' buttons are enabled.
        If gongnenquanxian("SHANGPINGLIREN") = True Then
            tishi.Visible = False
            Me.ButtonX1.Enabled = True
            Me.ButtonX2.Enabled = True
        Else
            tishi.Visible = True
            Me.ButtonX1.Enabled = False
            Me.ButtonX2.Enabled = False
        End If
    End Sub
End Class
