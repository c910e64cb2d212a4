' Lists member return and exchange orders for a date range, optionally narrowed to one member, and
' shows the line items of whichever order is clicked. LoadVwList reads the summary table into the
' top grid and adds each money column onto a total text box. tuihuojilu and huanhuojilu read the
' returned items and the replacement items for one order ID into the second and third grids,
' adding onto their own totals. Every total box only grows, so callers zero the boxes before each
' load. The form also opens the connection on load, closes it when disposed, fades in and out
' through AnimateWindow, and is dragged by its title picture.
Imports CallaFen
Public Class Returns_Records1
    ''' <summary>
    ''' Three table wrappers share one connection; mydb feeds the order list, mydd the returned
    ''' items and mybb the replacement items, each through a Find call whose second argument is a
    ''' where clause.
    ''' </summary>
    Dim mydd As New CallaFen.CallaFen(CALNELIA.OleConn, "Return_Of_Goods")
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "Return_Summary")
    Dim mybb As New CallaFen.CallaFen(CALNELIA.OleConn, "Replacement_Of_Goods")

    ''' <summary>
    ''' Windows API that animates showing or hiding a window; the AW_ constants below are bit flags
    ''' added together to form dwFlags.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" Alias "AnimateWindow" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_HOR_POSITIVE = &H1     '自左向右显示窗口
    Const AW_HOR_NEGATIVE = &H2     '自右向左显示窗口
    Const AW_VER_POSITIVE = &H4     ' 自顶向下展开窗口
    Const AW_VER_NEGATIVE = &H8     '自下向上展开窗口
    Const AW_CENTER = &H10          '若使用了AW_HIDE标志，则使窗口向内重叠；若未使用AW_HIDE标志，则使窗口向外扩展
    Const AW_HIDE = &H10000    '隐藏窗口
    Const AW_ACTIVATE = &H20000  '激活窗口，在使用了AW_HIDE标志后不要使用这个标志
    Const AW_SLIDE = &H40000     '使用滑动类型。缺省则为滚动动画类型。当使用AW_CENTER标志时，这个标志就被忽略
    Const AW_BLEND = &H80000     '使用淡入效果。只有当hWnd为顶层窗口的时候才可以使用此标志

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired by hand here, while the other PictureBox1 events use Handles clauses,
        ' so this line is what starts a drag.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closes the connection when the form goes away, pairing with the open in the Load
        ' handler.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub
    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AW_ACTIVATE + AW_BLEND is &H20000 + &H80000 = &HA0000, a 200 ms fade-in that also
        ' activates the form.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        Me.UpdateStyles()

        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        ' The default range runs from one month back to today; nothing is listed until ButtonX1 is
        ' pressed.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
    End Sub
    '加载列表
    Sub LoadVwList()
        Dim tbList As New DataTable
        Dim i As Integer
        Dim Row As DataGridViewRow
        ' DateDiff('d', Returns_time, start) <= 0 keeps rows on or after the start day, and
        ' DateDiff('d', Returns_time, end) >= 0 keeps rows on or before the end day, so both ends
        ' are inclusive and times of day are ignored.
        Dim where As String = "DateDiff('d',Returns_time,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Returns_time,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        If Me.huiyuan_text1.Text <> "" Then
            ' A single text box matches either the member name or the member number exactly;
            ' quotes are doubled so the text stays inside the SQL literal.
            where = where & " and (MEMBER_NAME='" & Me.huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NO='" & Me.huiyuan_text1.Text.Replace("'", "''") & "')"

        End If
        tbList = mydb.Find("", where, "")
        ' The cell indexes below assume the designer columns are in this fixed order; adding or
        ' moving a column means renumbering these lines.
        Me.DataGridViewX1.Rows.Clear()

        For i = 0 To tbList.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            Row = Me.DataGridViewX1.Rows(i)
            Row.Cells(0).Value = tbList.Rows(i)("Returns_Order_ID").ToString
            Row.Cells(1).Value = tbList.Rows(i)("Returns_time").ToString
            Row.Cells(2).Value = tbList.Rows(i)("MEMBER_NO").ToString
            Row.Cells(3).Value = tbList.Rows(i)("MEMBER_NAME").ToString
            Row.Cells(4).Value = tbList.Rows(i)("Be_returned_MONEY").ToString
            Row.Cells(5).Value = tbList.Rows(i)("Solid_Back_MONEY").ToString
            Row.Cells(6).Value = tbList.Rows(i)("Preferential_MONEY").ToString
            Row.Cells(7).Value = tbList.Rows(i)("Returns_Integral").ToString
            Row.Cells(8).Value = tbList.Rows(i)("Replacement_the_price").ToString
            Row.Cells(9).Value = tbList.Rows(i)("Replacement_Paid").ToString
            Row.Cells(10).Value = tbList.Rows(i)("Replacement_Total").ToString
            Row.Cells(11).Value = tbList.Rows(i)("Replacement_Integral").ToString
            Row.Cells(12).Value = tbList.Rows(i)("Replacement_Difference").ToString
            Row.Cells(13).Value = tbList.Rows(i)("Replacement_Points_Difference").ToString
            Row.Cells(14).Value = tbList.Rows(i)("Total_Receivables").ToString
            Row.Cells(15).Value = tbList.Rows(i)("Deduction_Money").ToString
            Row.Cells(16).Value = tbList.Rows(i)("Prepaid_Card").ToString
            Row.Cells(17).Value = tbList.Rows(i)("Total_Paid").ToString
            Row.Cells(18).Value = tbList.Rows(i)("Keep_The_Change").ToString
            Row.Cells(19).Value = tbList.Rows(i)("Points_deductions").ToString
            Row.Cells(20).Value = tbList.Rows(i)("Returns_classification").ToString
            Row.Cells(21).Value = tbList.Rows(i)("SHOPPING_GUIDE_ID").ToString
            Row.Cells(22).Value = tbList.Rows(i)("SHOPPING_GUIDE_NAME").ToString
            Row.Cells(23).Value = tbList.Rows(i)("COMMENT").ToString
            Row.Cells(24).Value = tbList.Rows(i)("OPERATOR_ID").ToString
            ' Set on every pass, so after the loop it holds the final row count; with no rows it
            ' keeps the value the caller reset it to.
            tiaosu.Text = Me.DataGridViewX1.Rows.Count
            If tbList.Rows(i)("Be_returned_MONEY").ToString <> "" Then
                ' With a String on the left, + converts the text to a number and adds, e.g. "12.5"
                ' + 7.5 gives 20 and is stored back as "20"; a non-numeric box would throw here.
                yingtui.Text = yingtui.Text + Val(tbList.Rows(i)("Be_returned_MONEY"))
            Else
                yingtui.Text = yingtui.Text + 0
            End If
            If tbList.Rows(i)("Solid_Back_MONEY").ToString <> "" Then
                shitui.Text = shitui.Text + Val(tbList.Rows(i)("Solid_Back_MONEY"))
            Else
                shitui.Text = shitui.Text + 0
            End If
            '以上是退货、以下是换货部分

            If tbList.Rows(i)("Replacement_the_price").ToString <> "" Then
                huanhuoying.Text = huanhuoying.Text + Val(tbList.Rows(i)("Replacement_the_price"))
            Else
                huanhuoying.Text = huanhuoying.Text + 0
            End If
            If tbList.Rows(i)("Replacement_Paid").ToString <> "" Then
                huanhuoshi.Text = huanhuoshi.Text + Val(tbList.Rows(i)("Replacement_Paid"))
            Else
                huanhuoshi.Text = huanhuoshi.Text + 0
            End If
            If tbList.Rows(i)("Replacement_Difference").ToString <> "" Then
                huanhuocha.Text = huanhuocha.Text + Val(tbList.Rows(i)("Replacement_Difference"))
            Else
                huanhuocha.Text = huanhuocha.Text + 0
            End If
            If tbList.Rows(i)("Total_Receivables").ToString <> "" Then
                zongyingshuo.Text = zongyingshuo.Text + Val(tbList.Rows(i)("Total_Receivables"))
            Else
                zongyingshuo.Text = zongyingshuo.Text + 0
            End If
            If tbList.Rows(i)("Total_Paid").ToString <> "" Then
                zongshihuo.Text = zongshihuo.Text + Val(tbList.Rows(i)("Total_Paid"))
            Else
                zongshihuo.Text = zongshihuo.Text + 0

            End If
        Next
        tbList = Nothing
        Row = Nothing
    End Sub
    '加载退换货记录
    Sub tuihuojilu(ByVal tuihuo As String)
        Dim tbList As New DataTable
        Dim i As Integer
        Dim Row As DataGridViewRow
        ' Detail rows are linked to the summary row by Returns_Order_ID, the value in cell 0 of
        ' the top grid.
        Dim where As String = " Returns_Order_ID='" & Replace(tuihuo, "'", "''") & "'"
        tbList = mydd.Find("", where, "")
        Me.DataGridViewX2.Rows.Clear()

        For i = 0 To tbList.Rows.Count - 1
            Me.DataGridViewX2.Rows.Add()
            Row = Me.DataGridViewX2.Rows(i)
            Row.Cells(0).Value = tbList.Rows(i)("Returns_Order_ID").ToString
            Row.Cells(1).Value = tbList.Rows(i)("Returns_time").ToString
            Row.Cells(2).Value = tbList.Rows(i)("MEMBER_NAME").ToString
            Row.Cells(3).Value = tbList.Rows(i)("Returns_number").ToString
            Row.Cells(4).Value = tbList.Rows(i)("Returns_name").ToString
            Row.Cells(5).Value = tbList.Rows(i)("Returns_shop_Classification").ToString
            Row.Cells(6).Value = tbList.Rows(i)("Returns_the_price").ToString
            Row.Cells(7).Value = tbList.Rows(i)("Returns_Nett").ToString
            Row.Cells(8).Value = tbList.Rows(i)("Returns_Quantity").ToString
            Row.Cells(9).Value = tbList.Rows(i)("Returns_Total").ToString
            Row.Cells(10).Value = tbList.Rows(i)("Returns_Integral").ToString
            Row.Cells(11).Value = tbList.Rows(i)("Returns_classification").ToString
            Row.Cells(12).Value = tbList.Rows(i)("SHOPPING_GUIDE_NAME").ToString
            Row.Cells(13).Value = tbList.Rows(i)("COMMENT").ToString
            Row.Cells(14).Value = tbList.Rows(i)("OPERATOR_ID").ToString
            ' Val turns an empty field into 0, so missing prices add nothing; the three boxes keep
            ' growing until a caller zeroes them.
            tuihuoxiao.Text = tuihuoxiao.Text + Val(tbList.Rows(i)("Returns_the_price").ToString)
            tuihuoshi.Text = tuihuoshi.Text + Val(tbList.Rows(i)("Returns_Nett").ToString)
            tuihuozong.Text = tuihuozong.Text + Val(tbList.Rows(i)("Returns_Total").ToString)
        Next
        tbList = Nothing
        Row = Nothing
    End Sub
    '加载换货记录
    Sub huanhuojilu(ByVal huanhuo As String)
        Dim tbList As New DataTable
        Dim i As Integer
        Dim Row As DataGridViewRow
        ' Same lookup as tuihuojilu but against the replacement table, filling the third grid.
        Dim where As String = " Returns_Order_ID='" & Replace(huanhuo, "'", "''") & "'"
        tbList = mybb.Find("", where, "")
        Me.DataGridViewX3.Rows.Clear()

        For i = 0 To tbList.Rows.Count - 1
            Me.DataGridViewX3.Rows.Add()
            Row = Me.DataGridViewX3.Rows(i)
            Row.Cells(0).Value = tbList.Rows(i)("Returns_Order_ID").ToString
            Row.Cells(1).Value = tbList.Rows(i)("Replacement_time").ToString
            Row.Cells(2).Value = tbList.Rows(i)("MEMBER_NAME").ToString
            Row.Cells(3).Value = tbList.Rows(i)("Replacement_Number").ToString
            Row.Cells(4).Value = tbList.Rows(i)("Replacement_name").ToString
            Row.Cells(5).Value = tbList.Rows(i)("Replacement_Classification").ToString
            Row.Cells(6).Value = tbList.Rows(i)("Replacement_the_price").ToString
            Row.Cells(7).Value = tbList.Rows(i)("Replacement_Paid").ToString
            Row.Cells(8).Value = tbList.Rows(i)("Replacement_Quantity").ToString
            Row.Cells(9).Value = tbList.Rows(i)("Replacement_Total").ToString
            Row.Cells(10).Value = tbList.Rows(i)("Returns_classification").ToString
            Row.Cells(11).Value = tbList.Rows(i)("SHOPPING_GUIDE_NAME").ToString
            Row.Cells(12).Value = tbList.Rows(i)("COMMENT").ToString
            Row.Cells(13).Value = tbList.Rows(i)("OPERATOR_ID").ToString
            ' These replacement totals are separate from the summary totals that LoadVwList keeps
            ' for the same columns.
            huanhuoyingshuo.Text = huanhuoyingshuo.Text + Val(tbList.Rows(i)("Replacement_the_price").ToString)
            huanhuoshishuo.Text = huanhuoshishuo.Text + Val(tbList.Rows(i)("Replacement_Paid").ToString)
            huanhuozong.Text = huanhuozong.Text + Val(tbList.Rows(i)("Replacement_Total").ToString)

        Next
        tbList = Nothing
        Row = Nothing
    End Sub

    '-----------------------------------------------------------------------------------
    
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' These boxes hold the row count and running totals that LoadVwList adds onto, so they
        ' must be reset to 0 first or the old figures would carry over.
        tiaosu.Text = 0
        yingtui.Text = 0
        shitui.Text = 0
        huanhuoying.Text = 0
        huanhuoshi.Text = 0
        huanhuocha.Text = 0

        zongyingshuo.Text = 0
        zongshihuo.Text = 0
        tuihuoxiao.Text = 0
        tuihuoshi.Text = 0
        tuihuozong.Text = 0
        huanhuoyingshuo.Text = 0
        huanhuoshishuo.Text = 0
        huanhuozong.Text = 0
        LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The export only runs when the permission check named by this key passes; otherwise a
        ' message box is all that happens.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim file As String = ""
            ' The default file name ends in the current year, month and day, e.g. ..._2024年3月5日
            ' style, and the user may change it.
            SaveFileDialog1.FileName = "会员退换货统计表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                file = SaveFileDialog1.FileName
                ' Exports the whole top grid as shown, so the current filter and date range decide
                ' what is written; a cancelled dialog writes nothing.
                DataToExecl(DataGridViewX1, file)
                Exit Sub
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
    Private Sub DataGridViewX1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.CellMouseClick
        Try
            If Me.DataGridViewX1.Columns.Count > 0 Then
                ' Reads the selected row rather than the clicked cell; with no selection
                ' SelectedRows(0) throws and the empty Catch silently ends the handler.
                Dim hykh As String = Me.DataGridViewX1.SelectedRows(0).Cells(0).Value
                tuihuoxiao.Text = 0
                tuihuoshi.Text = 0
                tuihuozong.Text = 0
                huanhuoyingshuo.Text = 0
                huanhuoshishuo.Text = 0
                huanhuozong.Text = 0
                ' Totals are zeroed just above because both loaders add onto them, and a second
                ' click would otherwise double them.
                tuihuojilu(hykh)
                huanhuojilu(hykh)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each dialog is created once with this form and reused; ShowDialog hides rather than disposes
    ''' it on close, so it can be shown again.
    ''' </summary>
    Private WithEvents MemberReturns As New Member_Returns
    Private WithEvents MemberReplacement As New Member_Replacement
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        MemberReturns.ShowDialog()
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        MemberReplacement.ShowDialog()
    End Sub

    '自定义

    Dim oOriginalRegion As Region = Nothing
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        '窗体淡出效果只适应于Windows2000或winxp及更高的操作系统 
        AnimateWindow(Me.Handle, 100, AW_HIDE + AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        '此事件用于拖动窗体
        If bFormDragging = True Then
            Dim oPointMoveTo As Point
            ' The mouse point is converted with the form's PointToScreen, then the offset removes
            ' the grab point plus the caption and border heights; e.g. grab (10,5), screen point
            ' (300,200), caption 23, border 1 gives location (290,171).
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            oPointMoveTo.Offset(oPointClicked.X * -1, _
                                (oPointClicked.Y + SystemInformation.CaptionHeight + _
                                 SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Ends the drag; without it every later mouse move over the picture would keep moving the
        ' form.
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Stores where in the picture the drag began, which the move handler subtracts so the form
        ' does not jump to the cursor.
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub


    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is shown while the mouse is over PictureBox4 or itself and hidden when it
        ' leaves PictureBox5; both pictures close the form through PictureBox4_Click.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub


    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' Entering PictureBox4 reveals PictureBox5, whose MouseLeave hides it again.
        PictureBox5.Visible = True
    End Sub

End Class
