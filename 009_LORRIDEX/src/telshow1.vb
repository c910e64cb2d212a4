' Lists stored incoming-call records from the TelShow table, lets the user filter them by number
' text and a date range, and deletes one selected record at a time. On load the form fades in with
' AnimateWindow, fetches every row through myts.Find and fills ListViewEx1 with loadlv. A search
' clears the list and refills it the same way. loadlv enables the remove button when rows exist,
' and ButtonX1_Click disables it once the list is empty. Dragging PictureBox1 moves the window,
' using the click point stored on mouse down.
Imports CallaFen
Public Class telshow1
    ''' <summary>
    ''' Bound to TelShow over the shared OleConn; Find is called with a field list, a condition, and
    ''' a third argument that this form always leaves empty.
    ''' </summary>
    Dim myts As New CallaFen.CallaFen(OleConn, "TelShow")
    Dim ProductClass As New DataTable '产品分类表
    Dim CurrProductClass As DataRow '当前选择的产品子分类
    Dim CurrServericClass As DataRow '当前服务备注
    ''' <summary>
    ''' The AW_ flags are combined with Or: AW_ACTIVATE with AW_BLEND fades the form in on load, and
    ''' AW_BLEND with AW_HIDE fades it out before closing.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, _
           ByVal dwFlags As Integer) As Boolean

    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here instead of with Handles; it starts the drag that
        ' PictureBox1_MouseMove follows and PictureBox1_MouseUp ends.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub ButtonItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Appends rows without clearing, so callers clear ListViewEx1 before replacing results.
    ''' Columns are name, number, then call time, and ButtonX1_Click reads the number from
    ''' SubItems(1) and the time from SubItems(2). An empty table adds nothing and leaves the button
    ''' state unchanged.
    ''' </summary>
    Sub loadlv(ByVal dt As DataTable)
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim lvitems As New ListViewItem
            lvitems.Text = dt.Rows(i)("MEMBER_NAME").ToString
            lvitems.SubItems.Add(dt.Rows(i)("TelNo"))
            lvitems.SubItems.Add(dt.Rows(i)("TelDate"))
            ListViewEx1.Items.Add(lvitems)
        Next
        If ListViewEx1.Items.Count > 0 Then
            ButtonX1.Enabled = True
        End If


    End Sub

    Private Sub telshow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        Dim dt1 As New DataTable
        dt1 = myts.Find("TelNo,TelDate,MEMBER_NAME", "", "")
        loadlv(dt1)
        teltNameOrNo.Focus()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ListViewEx1.SelectedItems.Count > 0 Then
            Dim no As String
            no = ListViewEx1.SelectedItems(0).SubItems(1).Text
            ' The condition matches on the number and the call time (TelShow has no key), so only
            ' the selected stored call is targeted, matching the one list row removed.
            AccessHandle.ExeTSql("Delete From TelShow where TelNo=? and TelDate=?", New Object() {no, CDate(ListViewEx1.SelectedItems(0).SubItems(2).Text)})
            ListViewEx1.Items.Remove(ListViewEx1.SelectedItems(0))
            MsgBox("   来电记录[" & no & "],删除成功！  ", MsgBoxStyle.Information, "来电提醒")
        Else
            MsgBox("   请选中来电记录后，再移除该记录！ ", MsgBoxStyle.Information, "来电提醒")
        End If
        If ListViewEx1.Items.Count < 1 Then      '点击全部移除后,将全部移除按钮设为不可用
            ButtonX1.Enabled = False
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim dt As New DataTable
        ' Counts whole days from the start picker to the end picker. For example, the 3rd to the
        ' 5th gives 2, which selects a range branch. The same day gives 0, which searches by
        ' number only. An end date before the start gives a negative value and falls to the
        ' prompt.
        Dim dayDiff As Integer = CInt(DateDiff(DateInterval.Day, ALERT_DATE1.Value, DateTimeInput1.Value))
        Dim ts As String = " DateDiff('d',# ALERT_DATE1.Value #,# DateTimeInput1.Value #)"
        ' Each branch doubles single quotes in the typed text so it stays inside the SQL string
        ' literal, and it wraps dates in # as date literals.
        If teltNameOrNo.Text <> "" And dayDiff = 0 Then
            dt = myts.Find("TelNo,TelDate,MEMBER_NAME", "TelNo like '%" & Replace(teltNameOrNo.Text, "'", "''") & "%'", "")
            ListViewEx1.Items.Clear()
        ElseIf teltNameOrNo.Text <> "" And dayDiff > 0 Then
            dt = myts.Find("TelNo,TelDate,MEMBER_NAME", "TelNo like'%" & Replace(teltNameOrNo.Text, "'", "''") & "%' and TelDate>= #" & ALERT_DATE1.Value & "# and TelDate<= #" & DateTimeInput1.Value & "#", "")
            ListViewEx1.Items.Clear()
        ElseIf teltNameOrNo.Text = "" And dayDiff > 0 Then
            dt = myts.Find("TelNo,TelDate,MEMBER_NAME", "TelDate>=#" & ALERT_DATE1.Value & "# and TelDate<=#" & DateTimeInput1.Value & "#", "")
            ListViewEx1.Items.Clear()
        Else
            MsgBox("请输入您要查询的记录！", MsgBoxStyle.Information, "查询提醒")
        End If
        ' In the prompt branch dt is still the new empty table, so the list keeps its current
        ' rows.
        loadlv(dt)
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub
#Region "移动窗体" '实现移动窗体功能
    Private oOriginalRegion As System.Drawing.Region = Nothing
    Private bFormDragging As Boolean = False
    Private oPointClicked As System.Drawing.Point

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging = True Then
            Dim oPointScreen As System.Drawing.Point = Me.PointToScreen(New System.Drawing.Point(e.X, e.Y))
            ' Subtracting the stored click point keeps the cursor over the same spot of the
            ' window. The caption height and border height are also subtracted from the vertical
            ' position.
            oPointScreen.Offset((oPointClicked.X * -1), (oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight + System.Windows.Forms.SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointScreen
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' PictureBox5 shows while the pointer is over it or over PictureBox4, and it hides on leaving
    ''' PictureBox5. Clicking either picture box closes the form.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
#End Region
End Class
