' Lists service commission records for a date range, optionally narrowed to one employee by name
' or number, fills DataGridViewX1 and sums the sale value and commission into labels. Load opens
' the shared MK.OleConn, sets a one-month default range and lets jieduanxuanxian enable the query
' and export buttons only when gongnenquanxian grants the feature. ButtonX1 must reset the totals
' before LoadVwList, because that method only adds to them. Disposed closes the shared connection,
' and dragging PictureBox1 moves the window.
Imports System.Data.OleDb
Public Class ServiceCommission1
    ''' <summary>
    ''' Bound to the shared MK.OleConn and the Service_Commission table; LoadVwList passes its
    ''' filter text as the second argument of Find.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Service_Commission")

    Public Sub New()
        InitializeComponent()
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closes the shared connection only when it is open, so disposing the form after a failed
        ' open does not call Close on a closed connection.
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '淡入淡出效果
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)

        Me.UpdateStyles()
        '打开数据连接
        If MK.OleConn.State = ConnectionState.Closed Then MK.OleConn.Open()
        ' The default range runs from the same day last month up to today.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now()
        jieduanxuanxian()
    End Sub
    Private oOriginalRegion As Region = Nothing

    ''' <summary>
    ''' Set by PictureBox1_MouseDown and cleared by MouseUp; MouseMove moves the form only while it
    ''' is True.
    ''' </summary>
    Dim bFormDragging As Boolean = False

    ''' <summary>
    ''' Cursor position inside PictureBox1 at the moment of the press, used as the grab offset while
    ''' dragging.
    ''' </summary>
    Dim oPointClicked As Point

    Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Int32, ByVal dwFlags As Int32) As Boolean

    ''' <summary>
    ''' Win32 AnimateWindow flags, combined with Or; Load uses blend plus activate, the close
    ''' handler blend plus hide.
    ''' </summary>
    Const AW_HOR_POSITIVE As Integer = 1
    Const AW_HOR_NEGATIVE As Integer = 2
    Const AW_VER_POSITIVE As Integer = 4
    Const AW_VER_NEGATIVE As Integer = 8
    Const AW_CENTER As Integer = 16
    Const AW_HIDE As Integer = 65536
    Const AW_ACTIVATE As Integer = 131072
    Const AW_SLIDE As Integer = 262144
    Const AW_BLEND As Integer = 524288
    ''' <summary>
    ''' Commission amount of the row being copied; empty values become 0 so the total can still be
    ''' added.
    ''' </summary>
    Dim jinge As Double
    '载入数据
    Public Sub LoadVwList()
        Dim dt As New DataTable
        Dim rowxh As Integer
        Dim xrow As System.Windows.Forms.DataGridViewRow
        Dim sqlstr As String

        ' Both DateDiff tests count whole days, so the range is inclusive at both ends: a record
        ' at any hour on the start day gives 0 and passes the first test.
        sqlstr = "DateDiff('d',Service_DATETIME,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Service_DATETIME,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        If Me.yuangong_text.Text <> "" Then
            ' Matches the text against either name or number; single quotes are doubled so they
            ' stay inside the SQL literal.
            sqlstr = sqlstr & " and (GUIDE_NAME='" & Me.yuangong_text.Text.Replace("'", "''") & "' Or GUIDE_NO='" & Me.yuangong_text.Text.Replace("'", "''") & "')"
        End If

        dt = mydb.Find("", sqlstr, "")
        ' Clearing first makes Rows.Item(rowxh) the row just added, since both start at index 0.
        Me.DataGridViewX1.Rows.Clear()
        For rowxh = 0 To dt.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            xrow = Me.DataGridViewX1.Rows.Item(rowxh)    '流水号
            xrow.Cells(0).Value = dt.Rows(rowxh)("CHARGE_HISTORY_NO").ToString

            If dt.Rows(rowxh)("Service_No").ToString <> "" Then
                '服务单号
                xrow.Cells(1).Value = dt.Rows(rowxh)("Service_No").ToString
            Else
                xrow.Cells(1).Value = ""
            End If
            If dt.Rows(rowxh)("GUIDE_NO").ToString <> "" Then
                xrow.Cells(2).Value = dt.Rows(rowxh)("GUIDE_NO").ToString
                '员工编号

            Else
                xrow.Cells(2).Value = ""

            End If
            xrow.Cells(3).Value = dt.Rows(rowxh)("GUIDE_NAME").ToString


            If dt.Rows(rowxh)("Service_DATETIME").ToString <> "" Then
                '消费时间
                xrow.Cells(4).Value = dt.Rows(rowxh)("Service_DATETIME").ToString
            Else
                xrow.Cells(4).Value = ""
            End If
            xrow.Cells(5).Value = dt.Rows(rowxh)("PRODUCT_NO").ToString
            xrow.Cells(6).Value = dt.Rows(rowxh)("PRODUCT_NAME").ToString
            xrow.Cells(7).Value = dt.Rows(rowxh)("GROUP_NAME").ToString
            xrow.Cells(8).Value = dt.Rows(rowxh)("SALE_PRICE").ToString
            xrow.Cells(9).Value = dt.Rows(rowxh)("BUY_COUNT").ToString
            xrow.Cells(10).Value = dt.Rows(rowxh)("Total_Amount").ToString
            xrow.Cells(11).Value = dt.Rows(rowxh)("Commission_percentage").ToString
            If dt.Rows(rowxh)("Service_Amount").ToString <> "" Then
                ' A non-empty Service_Amount is converted to Double on assignment.
                jinge = dt.Rows(rowxh)("Service_Amount")
            Else
                jinge = 0.0
            End If
            xrow.Cells(12).Value = jinge
            xrow.Cells(13).Value = dt.Rows(rowxh)("MEMBER_NAME").ToString
            xrow.Cells(14).Value = dt.Rows(rowxh)("Classification").ToString
            xrow.Cells(15).Value = dt.Rows(rowxh)("Commission_Type").ToString
            xrow.Cells(16).Value = dt.Rows(rowxh)("OPERATOR_ID").ToString
            xrow.Cells(17).Value = dt.Rows(rowxh)("COMMENT").ToString
            ' The label itself holds the running sum: price 50 and count 3 add 150 to whatever the
            ' text already shows, which is why ButtonX1 sets it to 0 first.
            jinghuo1.Text = Val(jinghuo1.Text) + Val(dt.Rows(rowxh).Item("SALE_PRICE").ToString) * Val(dt.Rows(rowxh).Item("BUY_COUNT").ToString) '合计数量
            xiaoshuo1.Text = Val(xiaoshuo1.Text) + jinge '合计提成金额

        Next
        dt = Nothing
        xrow = Nothing


    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        '导出Excel
        If gongnenquanxian("SUJUDAOCHU") = True Then

            Dim FileName As String = ""
            ' The default file name ends with the current year, month and day.
            SaveFileDialog1.FileName = "会员服务消费员工提成(业绩)明细表_" & Year(Now()) & "年" & Month(Now()) & "月" & Now().Day & "日"
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                FileName = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, FileName)
            End If
        Else
            ' Shown instead of the save dialog when the SUJUDAOCHU permission is not granted.
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "无操作权限")
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        xiaoshuo1.Text = 0
        jinghuo1.Text = 0
        SULIANG_MONEY1.Text = 0
        LoadVwList()
        ' Taken after the load, so it equals the number of records found.
        SULIANG_MONEY1.Text = Me.DataGridViewX1.Rows.Count()
    End Sub

    ''' <summary>
    ''' Handles clicks on both PictureBox4 and PictureBox5.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        '关闭本窗体
        '反淡入淡出效果
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim pointMoveTo As Point

            pointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the grab point, plus the caption and border height, so the spot under the
            ' cursor stays fixed: a click at (10,5) with caption 23 and border 1 places the form
            ' at the cursor minus (10,29).
            pointMoveTo.Offset(oPointClicked.X * (-1), (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * (-1))
            Me.Location = pointMoveTo
        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    ''' <summary>
    ''' Attached in the constructor with AddHandler, not with a Handles clause.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub


    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 appears while the pointer is over PictureBox4 or PictureBox5 and hides when
        ' it leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True

    End Sub
    ''' <summary>
    ''' Called from Load; without the FUWUTICHENG permission both buttons stay disabled and the
    ''' tishi notice is shown.
    ''' </summary>
    Public Sub jieduanxuanxian()
        '阶段限制
        If gongnenquanxian("FUWUTICHENG") = True Then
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
