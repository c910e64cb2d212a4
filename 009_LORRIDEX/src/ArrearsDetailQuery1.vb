' Shows member arrears payment records in a grid, filtered by a date range and an optional search
' term, and sums four money columns into labels. ButtonX1_Click resets the totals to 0 and calls
' LoadVwList, which builds a filter string, fetches a DataTable through mydb and fills the grid
' row by row. Load opens the shared MK.OleConn connection and Disposed closes it, so both rely on
' that one object. The window fades in and out through AnimateWindow and is dragged through
' PictureBox1's mouse events, which share bFormDragging and oPointClicked.
Imports System.Runtime.InteropServices

Partial Public Class ArrearsDetailQuery1
#Region "窗体移动"
    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Set by MouseDown, cleared by MouseUp; MouseMove moves the form only while it is True.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point
#End Region
    <DllImport("user32", EntryPoint:="AnimateWindow", CharSet:=CharSet.Auto _
        , SetLastError:=True)> _
    Public Shared Function AnimateWindow(ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Flags for AnimateWindow's dwFlags, combined with Or; this class uses only AW_BLEND,
    ''' AW_ACTIVATE and AW_HIDE.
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
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Payment_Money")

    Public Sub New()
        InitializeComponent()
        ' PictureBox1's MouseDown has no Handles clause, so dragging starts only because of this
        ' line.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '如果事件没有触发,可单击这窗体,然后一定要在属性,事件,控件消失时,添加
        '这个过程中可以添加需要关闭的连接和你自己加的过程
        '如下代码是关闭
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    ''' <summary>
    ''' The default range runs from one month before now up to now.
    ''' </summary>
    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()


        If MK.OleConn.State = ConnectionState.Closed Then MK.OleConn.Open()
        Me.DateTime_track.Value = Now.AddMonths(-1)
        Me.DateTime_track1.Value = Now
    End Sub

    Sub LoadVwList()
        Dim dt As New DataTable
        Dim row As DataGridViewRow
        ' Both bounds are inclusive: with the first picker on day 1 and the second on day 31, a
        ' record on day 15 gives DateDiff values of -14 and 16, which pass both tests.
        Dim str As String = "DateDiff('d',Date_Time,#" & Me.DateTime_track.Value.ToShortDateString() & "#)<=0 " & " and  " & "DateDiff('d',Date_Time,#" & Me.DateTime_track1.Value.ToShortDateString() & "#)>=0"
        If Me.shangping_text1.Text <> "" Then
            ' Single quotes are doubled so the search text stays inside the quoted like patterns;
            ' one term is matched against all four columns with Or.
            str = str & " and (MEMBER_NO like'%" & Me.shangping_text1.Text.Replace("'", "''") & "%' Or MEMBER_NAME like'%" & Me.shangping_text1.Text.Replace("'", "''") & "%'" & "Or SHOPPING_GUIDE_ID like'%" & Me.shangping_text1.Text.Replace("'", "''") & "%'" & "Or SHOPPING_GUIDE_NAME like'%" & Me.shangping_text1.Text.Replace("'", "''") & "%')"
        End If
        dt = mydb.Find("", str, "")

        ' The grid is cleared first so that each row added at position index is read back by the
        ' same index.
        Me.DataGridViewX1.Rows.Clear()
        Dim index As Integer
        For index = 0 To dt.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            row = Me.DataGridViewX1.Rows(index)
            row.Cells(0).Value = dt.Rows(index)("Serial_Number").ToString
            row.Cells(1).Value = dt.Rows(index)("Date_Time").ToString
            row.Cells(2).Value = dt.Rows(index)("MEMBER_NO").ToString
            row.Cells(3).Value = dt.Rows(index)("MEMBER_NAME").ToString
            row.Cells(4).Value = dt.Rows(index)("Amount_Owed").ToString
            row.Cells(5).Value = dt.Rows(index)("Payment_Of_Arrears").ToString
            row.Cells(6).Value = dt.Rows(index)("Payment_Balance").ToString
            row.Cells(7).Value = dt.Rows(index)("Charge_Card_Balance").ToString
            row.Cells(8).Value = dt.Rows(index)("SHOPPING_GUIDE_ID").ToString
            row.Cells(9).Value = dt.Rows(index)("SHOPPING_GUIDE_NAME").ToString
            row.Cells(10).Value = dt.Rows(index)("COMMENT").ToString
            row.Cells(11).Value = dt.Rows(index)("OPERATOR_ID").ToString

            ' Rewritten on every pass, so it ends as the grid's row count.
            Me.xianshi.Text = Me.DataGridViewX1.Rows.Count
            ' The totals build on the labels' Text, which ButtonX1_Click sets to 0 first; with
            ' numeric values 30 and 20 the label goes 0, 30, 50.
            Me.zhaoling_1.Text = Me.zhaoling_1.Text + dt.Rows(index)("Payment_Balance")
            Me.zhifu_1.Text = Me.zhifu_1.Text + dt.Rows(index)("Payment_Of_Arrears")
            Me.qiankuan_1.Text = Me.qiankuan_1.Text + dt.Rows(index)("Amount_Owed")
            Me.congru.Text = Me.congru.Text + dt.Rows(index)("Charge_Card_Balance")
        Next
        dt = Nothing
        row = Nothing
    End Sub
   
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.zhaoling_1.Text = 0
        Me.zhifu_1.Text = 0
        Me.qiankuan_1.Text = 0
        Me.congru.Text = 0
        Me.xianshi.Text = 0
        Me.LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when gongnenquanxian returns True for this key; otherwise a message box
        ' is shown instead.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim str As String = ""
            ' The suggested file name ends with the current year, month and day.
            Me.SaveFileDialog1.FileName = "会员欠款支付明细表_" & DateAndTime.Year(Now) & "年" & DateAndTime.Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                str = SaveFileDialog1.FileName
                DataToExecl(Me.DataGridViewX1, str)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

   
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' The window fades out before Close.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)

        Me.Close()
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If Me.bFormDragging Then
            Dim pPoint As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' The click offset inside the form plus the caption height and border height is
            ' subtracted, so the cursor keeps its grab point as the form follows it.
            pPoint.Offset(Me.oPointClicked.X * (-1), (Me.oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * (-1))
            Me.Location = pPoint
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Me.bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.bFormDragging = True
        Me.oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        Me.PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        Me.PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' Together with the MouseLeave handler, PictureBox5 appears while the cursor is over
        ' PictureBox4 or PictureBox5 and hides once it leaves PictureBox5.
        Me.PictureBox5.Visible = True
    End Sub
End Class
