Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Public Class TrackRecord1

    ''' <summary>
    ''' Query helper bound to the "View_Deal_Detail" view over the shared OleConn; it is built when
    ''' the form instance is created, before the constructor body runs, and LoadVwList queries
    ''' through it.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "View_Deal_Detail")

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here rather than with Handles; it is what sets bFormDragging, so
        ' without it the MouseMove drag code never runs.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed '此窗体销毁的时候
        ' OleConn is shared with other code, so it is closed here only if it is still open.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub
    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(MyBase.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        MyBase.UpdateStyles()
        ' Opens the shared connection only when it is closed, so an already open connection is
        ' reused.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        '-------------开始时间
        DateTime_track.Value = Now().AddMonths(-1)
        '-------------结束时间
        DateTime_track1.Value = Now()
        ' Enables or locks the query and export buttons by permission before the user can click
        ' them.
        jieduanxuanxian()
    End Sub
    '加载记录
    Public Sub LoadVwList()
        Dim mdt As New DataTable
        Dim i As Integer
        Dim row As DataGridViewRow
        ' Both DateDiff tests count whole days, so the range includes both end dates: with start
        ' 3/1 and a deal on 3/1, DateDiff gives 0 and the row passes the start test.
        Dim Str_Find As String = "DateDiff('d',DEAL_DATE,#" & DateTime_track.Value.ToShortDateString & "#)<=0 " & _
        " and  DateDiff('d',DEAL_DATE,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"

        ' An empty box adds no employee filter, so every employee's deals in the date range are
        ' returned.
        If yuangong_text.Text <> "" Then
            ' The same text is matched against either the name or the number, and single quotes
            ' are doubled so they stay inside the SQL literal.
            Str_Find = Str_Find & " and (GUIDE_NAME='" & yuangong_text.Text.Replace("'", "''") & "' Or GUIDE_NO='" & yuangong_text.Text.Replace("'", "''") & "')"
        End If
        mdt = mydb.Find("", Str_Find, "")
        ' The grid is cleared first, so the row at index i is always the one just added.
        DataGridViewX1.Rows.Clear()

        For i = 0 To mdt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            row = DataGridViewX1.Rows(i)
            row.Cells(0).Value = mdt.Rows(i).Item("DEAL_HISTORY_ID").ToString
            row.Cells(1).Value = mdt.Rows(i).Item("DEAL_DATETIME").ToString
            row.Cells(2).Value = mdt.Rows(i).Item("GUIDE_NO").ToString
            row.Cells(3).Value = mdt.Rows(i).Item("GUIDE_NAME").ToString
            row.Cells(4).Value = mdt.Rows(i).Item("PRODUCT_INFO_ID").ToString
            row.Cells(5).Value = mdt.Rows(i).Item("PRODUCT_GROUP_NAME").ToString
            row.Cells(6).Value = mdt.Rows(i).Item("PRODUCT_NAME").ToString
            row.Cells(7).Value = mdt.Rows(i).Item("BUY_COUNT").ToString
            row.Cells(8).Value = mdt.Rows(i).Item("ORIGINAL_PRICE").ToString
            row.Cells(9).Value = mdt.Rows(i).Item("TOTAL_PRICE").ToString
            row.Cells(10).Value = mdt.Rows(i).Item("Deduct_a_percentage").ToString
            row.Cells(11).Value = mdt.Rows(i).Item("PROPORTIONAL").ToString
            row.Cells(12).Value = mdt.Rows(i).Item("COMMISSION_MONEY").ToString
            row.Cells(13).Value = mdt.Rows(i).Item("MEMBER.MEMBER_NO").ToString
            row.Cells(14).Value = mdt.Rows(i).Item("MEMBER_NAME").ToString
            row.Cells(15).Value = mdt.Rows(i).Item("PAY_TYPE").ToString
            row.Cells(16).Value = mdt.Rows(i).Item("Service_No").ToString
            row.Cells(17).Value = mdt.Rows(i).Item("COMMENT").ToString
            row.Cells(18).Value = mdt.Rows(i).Item("OPERATOR_ID").ToString

            ' The totals are added onto whatever the text boxes already hold, so ButtonX1 resets
            ' them to 0 first; starting from "0", prices 12.5 and 7.5 give 20.
            YINGSHOU_MONEY.Text = YINGSHOU_MONEY.Text + mdt.Rows(i).Item("ORIGINAL_PRICE")
            SHISHOU_CASH2.Text = SHISHOU_CASH2.Text + mdt.Rows(i).Item("TOTAL_PRICE")
            TICHENG_CASH.Text = TICHENG_CASH.Text + mdt.Rows(i).Item("COMMISSION_MONEY")
        Next
        mdt = Nothing
        row = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click


        ' These resets must come before LoadVwList, or each query would add onto the previous
        ' query's totals.
        YINGSHOU_MONEY.Text = 0 '应手金额
        SHISHOU_CASH2.Text = 0 '实收金额
        TICHENG_CASH.Text = 0 '提成金额
        LoadVwList() '加载数据
    End Sub
    '--------------------导出到EXCEL
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export needs the "SUJUDAOCHU" right, and the button is only enabled with "TICHENGYEJI",
        ' so both rights are required.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim _FileName As String = ""
            ' The default file name ends with the current year, month and day.
            SaveFileDialog1.FileName = "员工提成(业绩)记录表_" & Year(Now()) & "年" & Month(Now()) & "月" & Now().Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                _FileName = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, _FileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click

        ' Fades the window out before it closes.
        Me.AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        ' Both close images run this handler, so both fade out over 100 ms before closing.
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Moves the form so the clicked point stays under the cursor: with a click at (10,5),
            ' a caption of 23 and a border of 1, the form's corner goes to the screen point
            ' shifted by (-10,-29).
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + _
                                SystemInformation.CaptionHeight + _
                                SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Releasing the button ends the drag, so later mouse moves no longer reposition the form.
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        ' Holds the cursor offset inside PictureBox1 that MouseMove subtracts while dragging.
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        ' PictureBox5 is hidden when the pointer leaves it and shown again when the pointer moves
        ' over PictureBox4 or PictureBox5.
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    Private oOriginalRegion As Region = Nothing
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point
    ''' <summary>
    ''' The user32 window animation call: Load shows the form with AW_ACTIVATE Or AW_BLEND over 200
    ''' ms, and the close handler hides it with AW_HIDE Or AW_BLEND over 100 ms.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" Alias "AnimateWindow" _
         (ByVal hwnd As IntPtr, _
         ByVal dwTime As Integer, _
         ByVal dwFlags As Integer) As Boolean
    Private Const AW_HOR_POSITIVE As Integer = &H1 ' 自左向右显示窗口  
    Private Const AW_HOR_NEGATIVE As Integer = &H2 ' 自右向左显示窗口  
    Private Const AW_VER_POSITIVE As Integer = &H4 ' 自顶向下显示窗口  
    Private Const AW_VER_NEGATIVE As Integer = &H8 ' 自下向上显示窗口  
    Private Const AW_CENTER As Integer = &H10 ' 若使用了AW_HIDE标志，则使窗口向内重叠，即收缩窗口；若未使用AW_HIDE标志，则使窗口向外扩展，即展开窗口  
    Private Const AW_HIDE As Integer = &H10000 ' 隐藏窗口，缺省则显示窗口  
    Private Const AW_ACTIVATE As Integer = &H20000 ' 激活窗口，在使用了AW_HIDE标志后不要使用这个标志  
    Private Const AW_SLIDE As Integer = &H40000 ' 使用滑动类型。缺省则为滚动动画类型。当使用AW_CENTER标志时，这个标志就被忽略  
    Private Const AW_BLEND As Integer = &H80000 ' 使用淡入效果，只有当hWnd为顶层窗口的时候才可以使用此标志  

    Public Sub jieduanxuanxian()
        ' Without the "TICHENGYEJI" right, the tishi label is shown and both query and export are
        ' disabled, so LoadVwList cannot be started from the form.
        If gongnenquanxian("TICHENGYEJI") = True Then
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
