' Shows one member's bonus exchange history in a grid, keeps running totals of the bonus and money
' columns, and exports the grid to a file when the export permission check passes. Choosing a
' member in Consume_Search1 resets both totals to 0 and then calls LoadVwList, which queries mydb
' and refills the grid. Load opens the shared OleConn if it is closed, and Disposed closes it.
' PictureBox1 drags the window, and PictureBox4 and PictureBox5 close it.
Imports CallaFen

Public Class IntegralSearch1

    ''积分兑换历史 mydb
    Dim mydb As New CallaFen.CallaFen(OleConn, "BONUS_EXCHANGE_HISTORY")
    Public Declare Auto Function AnimateWindow Lib "user32" _
          Alias "AnimateWindow" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_HOR_POSITIVE = &H1
    Const AW_HOR_NEGATIVE = &H2
    Const AW_VER_POSITIVE = &H4
    Const AW_VER_NEGATIVE = &H8
    Const AW_CENTER = &H10
    Const AW_HIDE = &H10000
    Const AW_ACTIVATE = &H20000
    Const AW_SLIDE = &H40000
    Const AW_BLEND = &H80000

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached by hand rather than with Handles, so it can only be wired after
        ' InitializeComponent has created PictureBox1.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closing the shared connection here also affects any other code that uses OleConn until a
        ' later Load reopens it.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fades the window in over 200 ms.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
    End Sub

    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        ' The totals must be reset before LoadVwList, because it adds to the existing text;
        ' otherwise the sums from the previous member would carry over.
        BONUS_NUM.Text = 0
        MONEY_NUM.Text = 0
        LoadVwList(Member)
    End Sub

    Public Sub LoadVwList(ByVal Member As DataRow)
        Dim dt As New DataTable
        dt = mydb.Find("", "MEMBER_NO=" & Member("Member_ID"), "")

        ' After clearing, row index i is the same as the index of the row just added.
        Me.DataGridViewX1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            With Me.DataGridViewX1.Rows(i)
                .Cells(0).Value = Member("MEMBER_NO")
                .Cells(1).Value = dt.Rows(i)("EXCHANGE_DATETIME").ToString
                .Cells(2).Value = dt.Rows(i)("BONUS_NUM").ToString
                .Cells(3).Value = dt.Rows(i)("MONEY_NUM").ToString
                .Cells(4).Value = dt.Rows(i)("OPERATOR_ID").ToString
                ' CDbl makes this a numeric sum instead of string concatenation. For example,
                ' starting from "0" with rows of 10 and 2.5, the text becomes "10" and then
                ' "12.5".
                BONUS_NUM.Text += CDbl(dt.Rows(i)("BONUS_NUM"))
                MONEY_NUM.Text += dt.Rows(i)("MONEY_NUM")
            End With
        Next
        dt = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Without the SUJUDAOCHU permission, the export is refused with a message and no dialog
        ' appears.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim this_file As String = ""
            SaveFileDialog1.FileName = "积分兑换记录_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                this_file = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, this_file)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", 64, "无操作权限")
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades out over 100 ms before closing.
        AnimateWindow(Me.Handle, 100, AW_HIDE + AW_BLEND)
        Me.Close()
    End Sub

    Private oOriginalRegion As System.Drawing.Region = Nothing
    Private bFormDragging As Boolean = False
    Dim oPointClicked As System.Drawing.Point
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging = True Then
            Dim oPointMoveTo As System.Drawing.Point
            oPointMoveTo = Me.PointToScreen(New System.Drawing.Point(e.X, e.Y))
            ' Moves the form by the grab point plus the caption and border height, so the spot
            ' first clicked stays under the cursor while dragging.
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + _
               System.Windows.Forms.SystemInformation.CaptionHeight + _
               System.Windows.Forms.SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Hovering over either picture box reveals PictureBox5, and leaving PictureBox5 hides it
        ' again.
        Me.PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        Me.PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
End Class
