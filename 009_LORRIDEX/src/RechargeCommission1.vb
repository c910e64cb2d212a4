' Shows staff commission records for member recharges within a chosen date range, optionally
' narrowed to one staff member, and lets the user export the grid to Excel. Load fades the window
' in, opens the shared OleConn if needed, sets a one-month default range and enables the buttons
' by permission. The query button resets the totals, then LoadVwList builds a filter string, fills
' the grid from mydb.Find and adds each row's amounts onto the total labels. The borderless window
' is dragged through PictureBox1 and closed with a fade.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing
Imports LORRIDEX.MK
Imports System.Data.OleDb
Public Class RechargeCommission1

    Public Sub New()
        InitializeComponent()
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

#Region "窗体设置"
    ''' <summary>
    ''' Every query goes through this object, which uses the shared connection; LoadVwList passes
    ''' only a filter string to its Find call.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Deduct_a_percentage")
    ''' <summary>
    ''' Win32 window animation; the flag constants below are combined with Or, such as AW_BLEND Or
    ''' AW_ACTIVATE for fade-in and AW_BLEND Or AW_HIDE for fade-out.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000
    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Drag state: set on MouseDown, cleared on MouseUp, and read on MouseMove.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point

#End Region

#Region "窗体"

    ''' <summary>
    ''' The connection is shared through CALNELIA.OleConn, so closing it here affects other screens.
    ''' Load reopens it when it is closed.
    ''' </summary>
    Private Sub PruductSet_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub


    Private Sub TRACKRECORD_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        ' Default range runs from one month ago to today.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
        ' Buttons are gated before the user can click them.
        jieduanxuanxian()
    End Sub

    Sub LoadVwList()
        Dim dt As New DataTable
        Dim i As Integer
        Dim row As DataGridViewRow
        ' Both ends are inclusive by whole day: DateDiff('d', record, start) <= 0 keeps records on
        ' or after the start day, and the second test keeps records on or before the end day, so a
        ' record at 23:00 on the end day still counts.
        Dim strcon As String = "DateDiff('d',Staff_DATETIME,#" + DateTime_track.Value.ToShortDateString + "#)<=0  and  DateDiff('d',Staff_DATETIME,#" + DateTime_track1.Value.ToShortDateString + "#)>=0"
        If yuangong_text.Text <> "" Then
            ' Quotes are doubled so a name containing an apostrophe still matches; the text is
            ' compared with both the name and the number column.
            strcon = strcon + " and (Staff_name='" & yuangong_text.Text.Replace("'", "''") & "' Or GUIDE_NO='" & yuangong_text.Text.Replace("'", "''") & "')"
        End If
        dt = mydb.Find("", strcon, "")
        ' The grid is cleared first, so row i of the grid lines up with row i of the table.
        DataGridViewX1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            row = DataGridViewX1.Rows.Item(i)
            row.Cells(0).Value = dt.Rows(i)("CHARGE_HISTORY_NO").ToString
            row.Cells(1).Value = dt.Rows(i)("Staff_name").ToString
            If dt.Rows(i)("GUIDE_NO").ToString <> "" Then row.Cells(2).Value = dt.Rows(i)("GUIDE_NO").ToString Else row.Cells(2).Value = "" '员工编号
            If dt.Rows(i)("Staff_DATETIME").ToString <> "" Then row.Cells(3).Value = dt.Rows(i)("Staff_DATETIME").ToString Else row.Cells(3).Value = "" '时间
            row.Cells(4).Value = dt.Rows(i)("Input_Amount").ToString
            row.Cells(5).Value = dt.Rows(i)("Staff_Ratio").ToString
            row.Cells(6).Value = dt.Rows(i)("Way_Commission").ToString
            row.Cells(7).Value = dt.Rows(i)("Staff_Settlement").ToString
            If dt.Rows(i)("OPERATOR_ID").ToString <> "" Then row.Cells(8).Value = dt.Rows(i)("OPERATOR_ID").ToString Else row.Cells(8).Value = "" '操作人员
            If dt.Rows(i)("COMMENT").ToString <> "" Then row.Cells(9).Value = dt.Rows(i)("COMMENT").ToString Else row.Cells(9).Value = "" '备注
            ' The label text is converted to a number and added, so the totals only work after
            ' ButtonX1 sets them to 0; for example 0 + 150 + 50 gives 200.
            jinghuo1.Text = jinghuo1.Text + dt.Rows(i)("Input_Amount")
            xiaoshuo1.Text = xiaoshuo1.Text + dt.Rows(i)("Staff_Settlement")
        Next
        dt = Nothing
        row = Nothing
    End Sub

#End Region


#Region "按钮"

    '查询
    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        ' LoadVwList adds onto the current label values, so they must start from 0.
        xiaoshuo1.Text = 0
        jinghuo1.Text = 0
        SULIANG_MONEY.Text = 0
        LoadVwList()
        ' Set after loading, because the count is the number of rows just filled.
        SULIANG_MONEY.Text = DataGridViewX1.Rows.Count
    End Sub

    '导出Excel
    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when the permission check for this key passes; otherwise a
        ' no-permission message is shown.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim excelName As String = ""
            SaveFileDialog1.FileName = ("会员充值员工提成(业绩)明细表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日")
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                excelName = SaveFileDialog1.FileName
                Call DataToExecl(DataGridViewX1, excelName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", vbOKOnly + vbInformation, "无操作权限")
        End If
    End Sub

#End Region

#Region "按钮动作"

    ''' <summary>
    ''' Both picture boxes close the window, fading it out over 100 ms before Close.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the grab point and the caption and border height, so the window keeps its
            ' offset from the cursor; a click at (10,5) with a 23 px caption and a 1 px border
            ' places the window 10 px left of and 29 px above the cursor.
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    ''' <summary>
    ''' Wired in the constructor with AddHandler instead of Handles; it records where the grab
    ''' happened inside PictureBox1.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub PictureBox5_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' Hovering PictureBox4 shows PictureBox5, which hides again when the mouse leaves it,
        ' giving a hover image.
        PictureBox5.Visible = True
    End Sub

    ''' <summary>
    ''' Enables the query and export buttons and hides the tishi notice only when the
    ''' commission-detail permission is granted.
    ''' </summary>
    Sub jieduanxuanxian()
        If gongnenquanxian("TICHENGMINGXI") Then
            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
        End If
    End Sub

#End Region


End Class
