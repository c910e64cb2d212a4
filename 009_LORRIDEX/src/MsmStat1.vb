' Shows sent-message history from the SMS_SEND_HISTORY table, filtered by date range, operator and
' message type, and keeps a running count in SmsCount. The load handler opens the connection and
' seeds the filters. The search button resets the count and calls LoadVwSumList, which builds a
' WHERE clause and copies each returned row into the grid. Export writes that grid to a file, and
' PictureBox1 acts as a drag handle for moving the window.
Imports CallaFen.CallaFen
Imports DevComponents.DotNetBar.ContainerControl

Public Class MsmStat1
    Private mydb As New CallaFen.CallaFen(MK.OleConn, "SMS_SEND_HISTORY")
    Private oOriginalRegion As Region = Nothing '用来输出窗体的原始过渡区域
    Private bFormDragging As Boolean = False '窗体是否被拖动
    Private oPointClicked As Point '鼠标跟踪指标的游标
    ''' <summary>
    ''' Flag values passed to the user32 AnimateWindow call; they are combined with Or, as in the
    ''' load and close handlers.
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
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub MsmStat_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closes the connection only if it is still open, so a second close is skipped.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MsmStat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        StarData.Value = Now
        EndData.Value = Now

        ' A blank entry is inserted at index 0 and selected so that an empty operator means no
        ' operator filter.
        ADMIN_GRADE(OPERATOR_ID)
        OPERATOR_ID.Items.Insert(0, "")
        OPERATOR_ID.Text = ""
        ' Selecting index 0 ensures SelectedItem is not Nothing when LoadVwSumList calls ToString
        ' on it.
        SMS_TYPE.SelectedIndex = 0
    End Sub

    Public Sub LoadVwSumList()
        Dim dt As New DataTable
        Dim myrow As DataGridViewRow
        Dim i As Integer
        Dim conditions As String = ""
        Dim whereStr As String
        Dim kfbzs As Integer
        ' Keeps rows whose send day falls from the start date to the end date, inclusive. For a
        ' row sent one day before the end date, the first DateDiff is 1, which is at least 0. For
        ' a row sent on the start day, the second DateDiff is 0, which is at most 0. Both tests
        ' pass.
        whereStr = "DateDiff('d',SEND_DATETIME,#" & EndData.Value.ToShortDateString & "#)>=0  and  DateDiff('d',SEND_DATETIME,#" & StarData.Value.ToShortDateString & "#)<=0"
        If OPERATOR_ID.Text <> "" Then
            ' Single quotes are doubled so the text stays inside the SQL string literal.
            whereStr = whereStr & " and  OPERATOR_ID='" & OPERATOR_ID.Text.Replace("'", "''") & "'  "
        End If
        If SMS_TYPE.SelectedItem.ToString <> "" Then
            whereStr = whereStr & " and  SMS_TYPE='" & SMS_TYPE.SelectedItem.ToString.Replace("'", "''") & "'  "
        End If


        dt = mydb.Find("", whereStr, "SEND_DATETIME desc")
        ' The grid is cleared first so that Rows(i) is the row just added for dt.Rows(i).
        DataGridViewX1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            myrow = DataGridViewX1.Rows(i)
            myrow.Cells(0).Value = dt.Rows(i).Item("SEND_DATETIME").ToString
            myrow.Cells(1).Value = dt.Rows(i).Item("RECEIVE_MOBILE_NO").ToString
            myrow.Cells(2).Value = dt.Rows(i).Item("MOBILE_NUM").ToString
            ' The value from MK.tiaosutj for this row's content and MOBILE_NUM is shown in column
            ' 3 and added to the running count.
            kfbzs = MK.tiaosutj(dt.Rows(i).Item("SMS_CONTENT").ToString, dt.Rows(i).Item("MOBILE_NUM").ToString)
            myrow.Cells(3).Value = kfbzs
            myrow.Cells(4).Value = dt.Rows(i).Item("SMS_CONTENT").ToString
            myrow.Cells(5).Value = dt.Rows(i).Item("SMS_CONTENT_LENGTH").ToString
            myrow.Cells(6).Value = dt.Rows(i).Item("SMS_TYPE").ToString
            myrow.Cells(7).Value = dt.Rows(i).Item("Platform_Classification").ToString
            myrow.Cells(8).Value = dt.Rows(i).Item("Send_Status").ToString
            myrow.Cells(9).Value = dt.Rows(i).Item("OPERATOR_ID").ToString

            ' SmsCount is never reset here, so each call adds to its current value. ButtonX4 sets
            ' it to 0 first, and an empty text box is treated as 0 before CLng.
            If SmsCount.Text.Trim = "" Then
                SmsCount.Text = 0
            End If
            SmsCount.Text = CLng(SmsCount.Text) + kfbzs
        Next
        dt = Nothing
        myrow = Nothing

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Export only goes ahead when the check for "SUJUDAOCHU" returns True; otherwise a message
        ' is shown and the handler returns.
        If MK.gongnenquanxian("SUJUDAOCHU") = True Then

        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
            Return

        End If

        Dim strINI As String = ""
        ' The default file name carries the current year, month and day.
        SaveFileDialog1.FileName = "短信统计_" & Year(Now()) & "年" & Month(Now()) & "月" & DateAndTime.Day(Now()) & "日"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strINI = SaveFileDialog1.FileName
            MK.DataToExecl(DataGridViewX1, strINI)
        End If
    End Sub


    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        SmsCount.Text = 0
        LoadVwSumList()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' Fades the window out over 100 ms before closing; both picture boxes share this handler.
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub



    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then '移动窗体  
            Dim oClickPoint As Point = New Point(e.X, e.Y)
            Dim oFormPoint As Point = Me.PointToScreen(oClickPoint)
            ' Subtracts the point where the drag began, plus the caption and border heights, so
            ' the window keeps the same offset under the cursor.
            oFormPoint.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oFormPoint
        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp

        bFormDragging = False

    End Sub
    ''' <summary>
    ''' This handler is attached in New with AddHandler rather than with Handles. It records where
    ''' inside PictureBox1 the drag began.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is shown while the pointer is over it or over PictureBox4, and hidden again
        ' when the pointer leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub



    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

End Class
