''' <summary>
''' Shows daily sales totals from View_DEAL_HISTORY for a chosen date range, optionally for one
''' operator, and can export the grid to a file. The query button sets the four total labels to 0
''' and then calls LoadVwSumList, which fills the grid and adds each day's sums onto those labels,
''' so the reset has to come first. Load opens the shared OleConn and Disposed closes it. Dragging
''' PictureBox1 moves the window, using the point saved on mouse down.
''' </summary>
Public Class SaleStat1
    ''' <summary>
    ''' Built over the shared OleConn; its Find runs the grouped query and returns a DataTable.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "View_DEAL_HISTORY")
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    ''' <summary>
    ''' Window animation flags for AnimateWindow, combined with Or. For example, Load passes
    ''' AW_ACTIVATE Or AW_BLEND, which is 131072 + 524288 = 655360, to fade the form in.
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
    ' ====================================================
    ' Object Declarations
    ' ====================================================
    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' MouseDown sets this flag and MouseUp clears it, so MouseMove only moves the form while the
    ''' button is held down.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached here with AddHandler, while MouseMove and MouseUp use Handles
        ' clauses.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        Me.StarData.Value = Now
        Me.EndData.Value = Now
        ADMIN_GRADE(OPERATOR_ID)
        ' The blank first item lets the operator be left empty, and LoadVwSumList then skips the
        ' operator filter.
        Me.OPERATOR_ID.Items.Insert(0, "")
        Me.OPERATOR_ID.Text = ""
    End Sub

    Public Sub LoadVwSumList()
        Dim DT As New DataTable
        Dim i As Integer
        Dim Row As DataGridViewRow
        Dim s As String = "SELECT DEAL_DATE, sum(YINGSHOU_MONEY) as  YINGSHOU_MONEY1,sum(SHISHOU_MONEY) as SHISHOU_MONEY1, sum(YOUHUI_MONEY) as YOUHUI_MONEY1, sum(SHISHOU_CASH) as SHISHOU_CASH1, sum(KOUCHU_CARD_BALANCE) as KOUCHU_CARD_BALANCE1, sum(KOUCHU_DEALTIME) as KOUCHU_DEALTIME1, sum(GET_BONUS) as GET_BONUS1 FROM View_DEAL_HISTORY "
        Dim whereClause As String
        ' DateDiff('d', DEAL_DATE, end) >= 0 keeps days on or before the end date, and the same
        ' test against the start date with <= 0 keeps days on or after it. If both pickers show
        ' today, only today's rows match. The dates go in as #...# literals from
        ' ToShortDateString.
        whereClause = "Where DateDiff('d',DEAL_DATE,#" & EndData.Value.ToShortDateString & "#)>=0  and  DateDiff('d',DEAL_DATE,#" & StarData.Value.ToShortDateString & "#)<=0"
        ' Single quotes are doubled, so an operator typed as O'Neil is sent as O''Neil.
        If Me.OPERATOR_ID.Text <> "" Then whereClause = whereClause & " and  OPERATOR_ID='" & Replace(Me.OPERATOR_ID.Text, "'", "''") & "'  "
        s = s & whereClause & " group by DEAL_DATE"
        DT = mydb.Find(s)
        Me.DataGridViewX1.Rows.Clear()
        ' The grid is cleared first, so grid row i is the row that Rows.Add just created for table
        ' row i.
        For i = 0 To DT.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            Row = Me.DataGridViewX1.Rows(i)
            Row.Cells(0).Value = DT.Rows(i).Item("DEAL_DATE").ToString
            Row.Cells(1).Value = DT.Rows(i).Item("YINGSHOU_MONEY1").ToString
            Row.Cells(2).Value = DT.Rows(i).Item("SHISHOU_MONEY1").ToString
            Row.Cells(3).Value = DT.Rows(i).Item("KOUCHU_CARD_BALANCE1").ToString
            Row.Cells(4).Value = DT.Rows(i).Item("KOUCHU_DEALTIME1").ToString
            ' Each day's sum is added onto the label's current value, which gives a running total
            ' across all days when the labels start at 0.
            Me.YINGSHOU_MONEY1.Text += DT.Rows(i).Item("YINGSHOU_MONEY1")
            Me.SHISHOU_MONEY1.Text += DT.Rows(i).Item("SHISHOU_MONEY1")
            Me.KOUCHU_CARD_BALANCE1.Text += DT.Rows(i).Item("KOUCHU_CARD_BALANCE1")
            Me.KOUCHU_DEALTIME1.Text += DT.Rows(i).Item("KOUCHU_DEALTIME1")
        Next
        DT = Nothing
        Row = Nothing
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.YINGSHOU_MONEY1.Text = 0
        Me.SHISHOU_MONEY1.Text = 0
        Me.KOUCHU_CARD_BALANCE1.Text = 0
        Me.KOUCHU_DEALTIME1.Text = 0
        Call LoadVwSumList()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' The export runs only when gongnenquanxian("SUJUDAOCHU") returns True. The default file
        ' name is built from today's year, month and day.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim fns As String = ""
            Me.SaveFileDialog1.FileName = "销售统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If Me.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                fns = Me.SaveFileDialog1.FileName
                DataToExecl(Me.DataGridViewX1, fns)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "无操作权限")
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' The form fades out over 100 ms before it closes.
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If (Me.bFormDragging) Then
            Dim pt As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Moves the window so the cursor stays at the same spot it was pressed on, allowing
            ' for the caption height and border height.
            pt.Offset((Me.oPointClicked.X * -1), (((Me.oPointClicked.Y + SystemInformation.CaptionHeight) + SystemInformation.BorderSize.Height) * -1))
            Me.Location = pt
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
        ' PictureBox5 is shown while the cursor moves over PictureBox4 or PictureBox5 and is
        ' hidden when the cursor leaves PictureBox5. Clicking either picture box closes the form.
        Me.PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        Me.PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        Me.PictureBox5.Visible = True
    End Sub
End Class
