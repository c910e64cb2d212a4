' Shows a sales statistics window that lists deal history records for a date range and an optional
' guide, totals two columns, and exports the grid. Load opens the shared OleConn, sets a one-month
' default range and applies the permission check. ButtonX4 resets the totals and then calls
' LoadVwSumList, which builds the filter and fills DataGridViewX1. The borderless form is dragged
' through PictureBox1 mouse events and fades in and out with AnimateWindow.
Imports System.Data.OleDb
Imports CallaFen

Public Class PanliStat1
    ''' <summary>
    ''' Data access object bound to OleConn and the View_DEAL_History view; LoadVwSumList passes it
    ''' a condition string.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "View_DEAL_History")
    ''' <summary>
    ''' AnimateWindow flag bits, combined with Or; this form uses ACTIVATE, BLEND and HIDE.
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

    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Private oOriginalRegion As Region = Nothing
    Dim bFormDragging As Boolean = False
    Private oPointClicked As Point

    Public Sub New()
        InitializeComponent()
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Pairs with the Open in the Load handler, so the shared connection is released when this
        ' form goes away.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If

    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        StarData.Value = Now.AddMonths(-1)
        EndData.Value = Now
        Load_GUIDE(SHOPGUIDE)
        ' The blank first entry lets the user clear the guide, and LoadVwSumList skips the guide
        ' filter when the text is empty.
        SHOPGUIDE.Items.Insert(0, "")
        SHOPGUIDE.Text = ""
        '选择权限
        jieduanxuanxian()
    End Sub
    
    Public Sub LoadVwSumList()
        Dim tblDt As New DataTable

        ' The two DateDiff tests together keep DEAL_DATE between Start and End inclusive by day:
        ' with Start 1 March and End 31 March, a deal on 31 March gives a difference of 0 and is
        ' kept.
        Dim sql As String = " DateDiff('d',DEAL_DATE,#" & EndData.Value.ToShortDateString() & "#)>=0  and  DateDiff('d',DEAL_DATE,#" & StarData.Value.ToShortDateString() & "#)<=0"
        If SHOPGUIDE.Text <> "" Then
            ' Doubling single quotes keeps a name such as O'Neil inside the quoted literal.
            sql = sql & " and  GUIDE_NAME='" & SHOPGUIDE.Text.Replace("'", "''") & "'  "
           
        End If
        tblDt = mydb.Find("", sql, "")
        ' Clearing first keeps the new row index equal to i, so Rows(i) is the row just added.
        DataGridViewX1.Rows.Clear()
        Dim i As Integer
        For i = 0 To tblDt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            Dim Row As DataGridViewRow = Me.DataGridViewX1.Rows(i)
            Row.Cells(0).Value = tblDt.Rows(i).Item("GUIDE_NAME").ToString()
            Row.Cells(1).Value = tblDt.Rows(i).Item("DEAL_HISTORY_ID").ToString()
            Row.Cells(2).Value = tblDt.Rows(i).Item("YINGSHOU_MONEY").ToString()
            Row.Cells(3).Value = tblDt.Rows(i).Item("KOUCHU_DEALTIME").ToString()
            Row.Cells(4).Value = tblDt.Rows(i).Item("DEAL_DATETIME").ToString()
            ' Adds to the label text on each row, so the total relies on ButtonX4_Click setting
            ' the labels to 0 before the load.
            KOUCHU_DEALTIME.Text = (KOUCHU_DEALTIME.Text + tblDt.Rows(i).Item("KOUCHU_DEALTIME"))
            YINGSHOU_MONEY.Text = (YINGSHOU_MONEY.Text + tblDt.Rows(i).Item("YINGSHOU_MONEY"))

        Next

        tblDt = Nothing
    End Sub

   
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click

        KOUCHU_DEALTIME.Text = 0
        YINGSHOU_MONEY.Text = 0
        LoadVwSumList()
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim stt As String = ""
        If gongnenquanxian("SUJUDAOCHU") Then
            ' Default file name is built from today's year, month and day.
            SaveFileDialog1.FileName = "导购销售统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                stt = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, stt)

            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub


    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        AnimateWindow(Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        '这个事件依赖于MouseDown事件
        If bFormDragging = True Then
            Dim pointMoveTo As Point
            pointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the grab point plus the caption and border heights, so the form moves with
            ' the cursor while the grab point stays under it.
            pointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = pointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    ''' <summary>
    ''' Attached in the constructor with AddHandler rather than Handles; it starts the drag that
    ''' MouseMove follows and MouseUp ends.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
       
        ' PictureBox5 appears while the cursor is over PictureBox4 or PictureBox5 and hides when
        ' it leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
       
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    '制作权限
    Public Sub jieduanxuanxian()
        ' Without the XIAOSHOUTONGJI permission, the query and export buttons are disabled and the
        ' tishi notice is shown.
        If gongnenquanxian("XIAOSHOUTONGJI") Then
            tishi.Visible = False
            ButtonX4.Enabled = True
            ButtonX3.Enabled = True
           
        Else

            tishi.Visible = True
            ButtonX4.Enabled = False
            ButtonX3.Enabled = False
           
        End If
    End Sub

End Class
