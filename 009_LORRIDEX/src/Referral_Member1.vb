''' <summary>
''' A form that lists referral-points summary records in a date range, optionally filtered by
''' member, and shows the detail lines of the order picked in that list. ButtonX1 zeroes every
''' running total and calls LoadVwList, which fills DataGridViewX1 from mydd and adds each row's
''' amounts into the summary labels. Clicking a row zeroes the detail totals and passes its first
''' cell to zuanjiejifen, which fills DataGridViewX2 from mydb the same way. Both lookups use
''' MK.OleConn, which Load opens if closed and Disposed closes. The top picture box drags the
''' window, and the close images fade it out before closing.
''' </summary>
Public Class Referral_Member1
    ''' <summary>
    ''' AnimateWindow plays a show or hide effect on the window over dwTime milliseconds; the AW_
    ''' flags below are single bits, so adding them combines them.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, _
        ByVal dwTime As Int32, ByVal dwFlags As Int32) As Boolean
    Const AW_HOR_POSITIVE As Int32 = &H1
    Const AW_HOR_NEGATIVE As Int32 = &H2
    Const AW_VER_POSITIVE As Int32 = &H4
    Const AW_VER_NEGATIVE As Int32 = &H8
    Const AW_CENTER As Int32 = &H10
    Const AW_HIDE As Int32 = &H10000
    Const AW_ACTIVATE As Int32 = &H20000
    Const AW_SLIDE As Int32 = &H40000
    Const AW_BLEND As Int32 = &H80000
    ''' <summary>
    ''' MouseDown is wired here with AddHandler, while MouseMove and MouseUp use Handles; all three
    ''' share the drag fields declared further down.
    ''' </summary>
    Sub New()
        ' 此调用是 Windows 窗体设计器所必需的。 
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub
    Dim mydd As New CallaFen.CallaFen(MK.OleConn, "Points_Referral_Summary")
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Referral_Points")
    ''' <summary>
    ''' Closing here pairs with the open in Load, so the next form that checks the state finds it
    ''' closed and opens it again.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AW_ACTIVATE + AW_BLEND is &H20000 + &H80000 = &HA0000, a 200 ms fade-in that also
        ' activates the window.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        Me.UpdateStyles()

        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
    End Sub
    Sub LoadVwList()
        Dim mytable As New DataTable, aRow As DataGridViewRow, where As String
        Dim i As Integer

        ' DateDiff('d', Summary_time, #start#) <= 0 keeps records dated on or after the start day,
        ' and the second test keeps those on or before the end day, so both days are included; a
        ' record dated the day after the end day gives -1 and is dropped.
        where = "DateDiff('d',Summary_time,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  " & _
            "DateDiff('d',Summary_time,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"

        ' An empty box adds no filter; otherwise the text is matched as a substring of the member
        ' name or the member number, with each quote doubled so it stays inside the SQL literal.
        If huiyuan_text1.Text <> "" Then
            where = where & " and (MEMBER_NAME like'%" & huiyuan_text1.Text.Replace("'", "''") & "%' Or MEMBER_NO like'%" & huiyuan_text1.Text.Replace("'", "''") & "%')"

        End If
        mytable = mydd.Find("", where, "")

        ' tiaosu shows the row count, updated after every added row so it ends at the number of
        ' records found.
        DataGridViewX1.Rows.Clear()
        tiaosu.Text = DataGridViewX1.Rows.Count
        For i = 0 To mytable.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            ' Rows are added and then addressed by index i, which relies on the grid having just
            ' been cleared, so table row i lands in grid row i.
            aRow = DataGridViewX1.Rows(i)
            aRow.Cells(0).Value = mytable.Rows(i).Item("Order_No").ToString
            aRow.Cells(1).Value = mytable.Rows(i).Item("Summary_time").ToString
            aRow.Cells(2).Value = mytable.Rows(i).Item("MEMBER_NO").ToString
            aRow.Cells(3).Value = mytable.Rows(i).Item("MEMBER_NAME").ToString
            aRow.Cells(4).Value = mytable.Rows(i).Item("Product_Accounts").ToString
            aRow.Cells(5).Value = mytable.Rows(i).Item("The_amount_paid").ToString
            aRow.Cells(6).Value = mytable.Rows(i).Item("Discount_rate").ToString
            aRow.Cells(7).Value = mytable.Rows(i).Item("Total_score_obtained").ToString  '总获得积分
            aRow.Cells(8).Value = mytable.Rows(i).Item("Referral_Member_ID").ToString  '  转介绍人会员号
            aRow.Cells(9).Value = mytable.Rows(i).Item("Referral_Member_Name").ToString  '会员姓名
            aRow.Cells(10).Value = mytable.Rows(i).Item("Referral_Points").ToString '介绍会员获得积分
            aRow.Cells(11).Value = mytable.Rows(i).Item("Referral_Name").ToString  '服务员工
            aRow.Cells(12).Value = mytable.Rows(i).Item("COMMENT").ToString  '备注
            aRow.Cells(13).Value = mytable.Rows(i).Item("OPERATOR_ID").ToString  '操作员
            tiaosu.Text = DataGridViewX1.Rows.Count
            ' Each total label is added to, not set: the label text and Val of the field are added
            ' as numbers, so "0" plus 12.5 gives 12.5 and the next row adds onto that, while an
            ' empty field adds 0. The labels must be zeroed first, as ButtonX1_Click does, or a
            ' second search adds onto the old totals.
            If mytable.Rows(i).Item("Product_Accounts").ToString <> "" Then
                yingshuo.Text = yingshuo.Text + Val(mytable.Rows(i).Item("Product_Accounts"))
            Else
                yingshuo.Text = yingshuo.Text + 0
            End If
            If mytable.Rows(i).Item("The_amount_paid").ToString <> "" Then
                shishuo.Text = shishuo.Text + Val(mytable.Rows(i).Item("The_amount_paid"))
            Else
                shishuo.Text = shishuo.Text + 0
            End If

            If mytable.Rows(i).Item("Discount_rate").ToString <> "" Then
                yuohui.Text = yuohui.Text + Val(mytable.Rows(i).Item("Discount_rate"))
            Else
                yuohui.Text = yuohui.Text + 0
            End If

            If mytable.Rows(i).Item("Total_score_obtained").ToString <> "" Then
                zongjifen.Text = zongjifen.Text + Val(mytable.Rows(i).Item("Total_score_obtained"))
            Else
                zongjifen.Text = zongjifen.Text + 0
            End If
            If mytable.Rows(i).Item("Referral_Points").ToString <> "" Then
                jieshaojifen.Text = jieshaojifen.Text + Val(mytable.Rows(i).Item("Referral_Points"))
            Else
                jieshaojifen.Text = jieshaojifen.Text + 0
            End If
        Next
        mytable = Nothing
        aRow = Nothing
    End Sub
    '  zuanjifen ByVal '转积分编号
    Sub zuanjiejifen(ByVal zhuanjifen As String)
        Dim mytable As New DataTable, aRow1 As DataGridViewRow, where As String
        Dim i As Integer


        ' The order number is matched exactly, with quotes doubled, so only the detail lines of
        ' that one order are returned.
        where = " Order_No='" & Replace(zhuanjifen, "'", "''") & "'"

        mytable = mydb.Find("", where, "")


        DataGridViewX2.Rows.Clear()
        For i = 0 To mytable.Rows.Count - 1
            DataGridViewX2.Rows.Add()
            aRow1 = DataGridViewX2.Rows(i)
            aRow1.Cells(0).Value = mytable.Rows(i).Item("Order_No").ToString   '流水号
            aRow1.Cells(1).Value = mytable.Rows(i).Item("Points_time").ToString  '时间
            aRow1.Cells(2).Value = mytable.Rows(i).Item("MEMBER_NO").ToString  '会员编号
            aRow1.Cells(3).Value = mytable.Rows(i).Item("MEMBER_NAME").ToString  '会员姓名

            aRow1.Cells(4).Value = mytable.Rows(i).Item("Product_Number").ToString   '产品编号
            aRow1.Cells(5).Value = mytable.Rows(i).Item("Product_Name").ToString   '产品名称
            aRow1.Cells(6).Value = mytable.Rows(i).Item("Category").ToString   '分类
            aRow1.Cells(7).Value = mytable.Rows(i).Item("Quantity").ToString   '数量
            aRow1.Cells(8).Value = mytable.Rows(i).Item("Sales_price").ToString   '销售价

            aRow1.Cells(9).Value = mytable.Rows(i).Item("Purchase_price").ToString   '实际价格
            aRow1.Cells(10).Value = mytable.Rows(i).Item("Total_price").ToString   '购买总价格
            aRow1.Cells(11).Value = mytable.Rows(i).Item("Earn_points").ToString   '获得积分
            aRow1.Cells(12).Value = mytable.Rows(i).Item("Referral_MEMBER_NO").ToString   '转介绍会员编号
            aRow1.Cells(13).Value = mytable.Rows(i).Item("Referral_MEMBER_Name").ToString   '转介绍会员编号姓名
            aRow1.Cells(14).Value = mytable.Rows(i).Item("Referral_Integral").ToString   '转介绍获得积分

            aRow1.Cells(15).Value = mytable.Rows(i).Item("Referral_NO").ToString   '服务员工编号
            aRow1.Cells(16).Value = mytable.Rows(i).Item("Referral_Name").ToString   '服务员工编号姓名
            aRow1.Cells(17).Value = mytable.Rows(i).Item("COMMENT").ToString  '备注
            aRow1.Cells(18).Value = mytable.Rows(i).Item("OPERATOR_ID").ToString  '操作员

            ' These detail totals accumulate like those in LoadVwList and rely on the caller
            ' zeroing them first.
            shanhuoxiao.Text = shanhuoxiao.Text + Val(mytable.Rows(i).Item("Sales_price")) '商品销售价
            shanshiji.Text = shanshiji.Text + Val(mytable.Rows(i).Item("Purchase_price")) '实际价格

            shanzongjia.Text = shanzongjia.Text + Val(mytable.Rows(i).Item("Total_price"))
            huojifen.Text = huojifen.Text + Val(mytable.Rows(i).Item("Earn_points"))
            jiejifen.Text = jiejifen.Text + Val(mytable.Rows(i).Item("Referral_Integral"))
        Next
        mytable = Nothing
        aRow1 = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Every total is zeroed before the search because LoadVwList and zuanjiejifen only add
        ' onto the current text.
        yingshuo.Text = 0
        yingshuo.Text = 0
        shishuo.Text = 0
        yuohui.Text = 0
        zongjifen.Text = 0
        jieshaojifen.Text = 0
        shanhuoxiao.Text = 0
        shanshiji.Text = 0
        shanzongjia.Text = 0
        huojifen.Text = 0
        jiejifen.Text = 0
        LoadVwList()

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when gongnenquanxian grants "SUJUDAOCHU"; otherwise a message box
        ' refuses it. The suggested file name ends with today's year, month and day, and only
        ' DataGridViewX1 is written.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim FileName1 As String = ""
            SaveFileDialog1.FileName = "会员消费转介绍积分统计_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If ((SaveFileDialog1.ShowDialog()) = DialogResult.OK) Then
                FileName1 = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, FileName1)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
    Private Sub DataGridViewX1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.CellMouseClick
        Try
            Dim row_id As String
            ' The column count is checked, not the row count; if no row is selected,
            ' SelectedRows(0) throws before any label changes and the empty Catch drops the click.
            If DataGridViewX1.Columns.Count > 0 Then '判断一下有没有数据 
                row_id = Me.DataGridViewX1.SelectedRows(0).Cells(0).Value '获得ID

                shanhuoxiao.Text = 0
                shanshiji.Text = 0
                shanzongjia.Text = 0

                shanhuoxiao.Text = 0
                shanshiji.Text = 0
                shanzongjia.Text = 0
                huojifen.Text = 0
                jiejifen.Text = 0
                zuanjiejifen(row_id)
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' One dialog instance is created with this form and reused on each ButtonX4 click.
    ''' </summary>
    Dim WithEvents huiyuanjifenzhuan As New huiyuanjifenzhuan
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        huiyuanjifenzhuan.ShowDialog()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' AW_HIDE + AW_BLEND fades the window out over 100 ms before Close.
        AnimateWindow(Me.Handle, 100, AW_HIDE + AW_BLEND)
        Me.Close()
    End Sub
    Dim oOriginalRegion As Region = Nothing
    '用于标识窗口是否正在拖动的布尔量
    Dim bFormDragging As Boolean = False
    '用于暂存鼠标点击时的坐标
    Dim oPointClicked As System.Drawing.Point
    ''' <summary>
    ''' The form moves so the grabbed point stays under the cursor: the cursor is converted to
    ''' screen coordinates through the form, then shifted back by the click point plus caption and
    ''' border height. With the client origin at (200,130), a click at (30,10), the cursor at
    ''' (40,15), caption 23 and border 1, the point (240,145) is offset by (-30,-34) to give
    ''' location (210,111).
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging = True Then
            Dim point As Point = Me.PointToScreen(New Point(e.X, e.Y))
            point.Offset((oPointClicked.X * -1),
            (((oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight) _
            + System.Windows.Forms.SystemInformation.BorderSize.Height) * -1))
            Me.Location = point
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        ' The click point is kept in picture box coordinates for the offset in MouseMove.
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 appears while the cursor moves over PictureBox4 or itself and hides once it
        ' leaves PictureBox5; clicking either closes the form.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
End Class
