' Keeps event reminders in the EVENT_ALERT table of an Access file beside the program, letting the
' user add, edit, delete and list them filtered by date and status. Editor controls are copied
' into a Hashtable keyed by column name and passed to a TableDatabase built on the shared
' connection, after which LoadVwList rebuilds the list. Each list item carries its DataRow in Tag,
' so selecting it fills the editor and sets CurrIndex, and update and delete take EVENT_ID from
' that row. The form fades in on load, fades out on close, and is dragged by PictureBox1.
Imports System.Drawing.Drawing2D
Public Class CEvent1

    Private ku As String = Application.StartupPath & "\MkData.mdb"
    Private Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku
    ''' <summary>
    ''' One connection object is shared by every TableDatabase this form creates.
    ''' </summary>
    Private OleConn As New OleDbConnection(Connstr)
    ''' <summary>
    ''' -1 means no row is chosen; the selection handler sets it, LoadVwList keeps it in range, and
    ''' update and delete refuse to run while it is negative.
    ''' </summary>
    Private CurrIndex As Integer = -1

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here instead of with Handles; it starts the drag that
        ' PictureBox1_MouseMove and MouseUp carry on.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Public Sub SaveEvent()
        ' A title that is empty or only spaces is rejected before any database work, and focus
        ' goes back to the title box.
        If Me.TITLE.Text.Trim = "" Then
            MsgBox("   没有设置[事件提醒标题]，请设置！   ", MsgBoxStyle.Information, "事件提醒")
            Me.TITLE.Focus()
            Exit Sub
        End If
        Dim oAccess As New TableDatabase(OleConn, "EVENT_ALERT")
        ' Keys are the column names of EVENT_ALERT and values come straight from the editor
        ' controls.
        Dim oHashTable As New Hashtable
        oHashTable.Add("TITLE", Me.TITLE.Text.ToString)
        oHashTable.Add("CONTENT", Me.CONTENT.Text.ToString)
        oHashTable.Add("ALERT_DATE", Me.ALERT_DATE.Value.ToString)
        ' SelectedItem is set on load by SelectedIndex = 0, so it has a value here.
        oHashTable.Add("EVENT_STATUS", Me.EVENT_STATUS.SelectedItem.ToString)
        oHashTable.Add("IS_SMS_ALERT", Me.IS_SMS_ALERT.Checked)
        oHashTable.Add("ALERT_MOBILE", Me.ALERT_MOBILE.Text.ToString)
        oAccess.Add(oHashTable)
        ' Reloading makes the new row appear and gives its list item a Tag row holding the
        ' EVENT_ID that update and delete need.
        LoadVwList()
        MsgBox("   事件保存成功！   ", MsgBoxStyle.Information, "事件提醒")
        oAccess = Nothing
        oHashTable = Nothing

    End Sub

    Public Sub UpdateEvent()
        If Me.TITLE.Text.Trim = "" Then
            MsgBox("   没有设置[事件提醒标题]，请设置！   ", MsgBoxStyle.Information, "事件提醒")
            Me.TITLE.Focus()
            Exit Sub
        End If
        ' The title check runs first, so a blank title is reported even when no row is selected.
        If CurrIndex < 0 Then
            MsgBox("   请选择要修改的事件！   ", MsgBoxStyle.Information, "事件提醒")
            Me.ListViewEx1.Focus()
            Exit Sub
        End If
        Dim oAccess As New TableDatabase(OleConn, "EVENT_ALERT")
        Dim oHashTable As New Hashtable
        oHashTable.Add("TITLE", Me.TITLE.Text.ToString)
        oHashTable.Add("CONTENT", Me.CONTENT.Text.ToString)
        oHashTable.Add("ALERT_DATE", Me.ALERT_DATE.Value.ToString)
        oHashTable.Add("EVENT_STATUS", Me.EVENT_STATUS.SelectedItem.ToString)
        oHashTable.Add("IS_SMS_ALERT", Me.IS_SMS_ALERT.Checked)
        oHashTable.Add("ALERT_MOBILE", Me.ALERT_MOBILE.Text.ToString)
        ' The condition comes from the row stored at the last LoadVwList; with EVENT_ID 7 it reads
        ' " EVENT_ID=7".
        oAccess.Update(oHashTable, " EVENT_ID=" & Me.ListViewEx1.Items(Me.CurrIndex).Tag("EVENT_ID"))
        LoadVwList()
        MsgBox("   事件修改成功！   ", MsgBoxStyle.Information, "事件提醒")
        oAccess = Nothing
        oHashTable = Nothing
    End Sub

    Public Sub DeleteEvent()
        If CurrIndex < 0 Then
            MsgBox("   请选择要删除的事件！   ", MsgBoxStyle.Information, "事件提醒")
            Me.ListViewEx1.Focus()
            Exit Sub
        End If
        Dim idlg As MsgBoxResult
        idlg = MsgBox("   您确定要删除当前事件吗？   ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "事件提醒")
        ' Only Cancel stops here; OK goes on to delete the selected row.
        If idlg = vbCancel Then
            Exit Sub
        End If
        Dim oAccess As New TableDatabase(OleConn, "EVENT_ALERT")
        oAccess.Delete(" EVENT_ID=" & Me.ListViewEx1.Items(Me.CurrIndex).Tag("EVENT_ID"))
        ' The reload leaves CurrIndex in range or at -1 after the row is gone.
        LoadVwList()
        MsgBox("   事件删除成功！   ", MsgBoxStyle.Information, "事件提醒")

        oAccess = Nothing
    End Sub

    Public Sub LoadVwList()
        Dim da As New DataTable
        Dim i As Integer
        Dim lvi As ListViewItem
        Dim oAccess As New TableDatabase(OleConn, "EVENT_ALERT")
        Dim SQL As String = ""
        ' The filter clause is built only from filters that hold a value; with both empty, SQL
        ' stays "" and is passed to Find as is.
        If Me.ALERT_DATE1.Text <> "" Then
            ' DateDiff in days equal to 0 matches every row on the chosen calendar day, whatever
            ' its time of day.
            SQL = "DateDiff('d',ALERT_DATE,#" & Me.ALERT_DATE1.Value.ToShortDateString & "#)=0 "
        End If
        If Me.EVENT_STATUS1.SelectedItem.ToString <> "" Then
            ' "and" is added only when the date clause already exists; otherwise the status clause
            ' stands alone.
            If SQL <> "" Then
                SQL = SQL & "  and EVENT_STATUS='" & Me.EVENT_STATUS1.SelectedItem.ToString & "'  "
            Else
                SQL = SQL & "  EVENT_STATUS='" & Me.EVENT_STATUS1.SelectedItem.ToString & "'  "
            End If
        End If
        da = oAccess.Find("", SQL, "")
        Me.ListViewEx1.Items.Clear()
        For i = 0 To da.Rows.Count - 1
            lvi = New ListViewItem
            lvi.Text = da.Rows(i)("TITLE")
            lvi.SubItems.Add(da.Rows(i)("CONTENT").ToString)
            lvi.SubItems.Add(da.Rows(i)("ALERT_DATE").ToString)
            lvi.SubItems.Add(da.Rows(i)("EVENT_STATUS").ToString)
            ' The stored flag is shown as 是 when true and 否 when false.
            If Not CBool(da.Rows(i)("IS_SMS_ALERT")) Then
                lvi.SubItems.Add("否")
            Else
                lvi.SubItems.Add("是")
            End If

            lvi.SubItems.Add(da.Rows(i)("ALERT_MOBILE").ToString)
            ' The whole DataRow goes into Tag; the selection handler, UpdateEvent and DeleteEvent
            ' read their columns from it.
            lvi.Tag = da.Rows(i)
            Me.ListViewEx1.Items.Add(lvi)
        Next
        If Me.ListViewEx1.Items.Count > 0 Then
            ' After a delete or a filter change the list can be shorter, so CurrIndex moves to the
            ' last row to stay in range. For example, deleting row 4 of 5 leaves rows 0 to 3, so
            ' CurrIndex becomes 3.
            If Me.ListViewEx1.Items.Count - 1 < CurrIndex Then
                CurrIndex = Me.ListViewEx1.Items.Count - 1
            End If
            If CurrIndex >= 0 Then
                ' Selecting the row again raises SelectedIndexChanged, which refills the editor
                ' from that row.
                Me.ListViewEx1.Items(CurrIndex).Selected = True
            End If
        Else
            ' With an empty list nothing can be selected, so update and delete will ask the user
            ' to pick an event.
            CurrIndex = -1
        End If

        da = Nothing
        lvi = Nothing

    End Sub

    Private Sub CEvent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms while activating it.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        Me.ALERT_DATE.Value = Now
        ' Both status boxes start on their first item, so SelectedItem has a value in SaveEvent
        ' and LoadVwList.
        Me.EVENT_STATUS.SelectedIndex = 0
        Me.EVENT_STATUS1.SelectedIndex = 0
        ' The first listing uses the filter defaults just set.
        LoadVwList()


    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        SaveEvent()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Refreshes the list with the current date and status filters.
        LoadVwList()
    End Sub
#Region "AnimateWindow 动态"
    ''' <summary>
    ''' Win32 AnimateWindow; the flags below are combined with Or to choose the effect.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    'dwTime：动画持续时间，以毫秒为单位。通常设置为200毫秒。
    '    dwFlags：动画类型标记，说明如下：
    'AW_HOR_POSITIVE     0X00000001 自左向右显示窗口。该标志可以在滚动动画和滑动动画中使用。当使用AW_CENTER标志时，该标志被忽略。
    'AW_HOR_NEGATIVE     0X00000002 自右向左显示窗口。该标志可以在滚动动画和滑动动画中使用。当使用AW_CENTER标志时该标志被忽略。
    'AW_VER_POSITIVE     0X00000004 自顶向下显示窗口。该标志可以在滚动动画和滑动动画中使用。当使用AW_CENTER标志时该标志被忽略。
    'AW_VER_NEGATIVE     0X00000008 自下向上显示窗口。该标志可以在滚动动画和滑动动画中使用。当使用AW_CENTER标志时该标志被忽略。
    'AW_CENTER          0X00000010 若使用了AW_HIDE标志，则使窗口向内重叠，即收缩窗口；否则，使窗口向外扩展，即展开窗口。
    'AW_HlDE            0X00010000 隐藏窗口，缺省则显示窗口。
    'AW_ACTIVATE        0X00020000 激活窗口。在使用了AW_HIDE标志后不要使用这个标志。
    'AW_SLIDE           0X00040000 使用滑动动画效果。缺省则使用滚动动画效果。当使用AW_CENTER标志时，这个标志就被忽略。
    'AW_BLEND            0X00080000 使用淡入淡出效果。该标志只有在“顶层窗体”使用。

    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    Const AW_VER_POSITIVE As Integer = &H4
    Const AW_VER_NEGATIVE As Integer = &H8
    Const AW_CENTER As Integer = &H10
    Const AW_HIDE As Integer = &H10000
    Const AW_ACTIVATE As Integer = &H20000
    Const AW_SLIDE As Integer = &H40000
    Const AW_BLEND As Integer = &H80000
#End Region

    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        If sender.SelectedItems.count > 0 Then
            CurrIndex = ListViewEx1.SelectedItems(0).Index
            ' The editor is filled from the row kept in Tag, not from the visible subitem text.
            Me.TITLE.Text = ListViewEx1.SelectedItems(0).Tag("title").ToString
            Me.CONTENT.Text = ListViewEx1.SelectedItems(0).Tag("CONTENT").ToString
            Me.ALERT_DATE.Text = ListViewEx1.SelectedItems(0).Tag("ALERT_DATE").ToString
            Me.EVENT_STATUS.Text = ListViewEx1.SelectedItems(0).Tag("EVENT_STATUS").ToString
            ' The check box is ticked only when the stored value is true.
            If CBool(ListViewEx1.SelectedItems(0).Tag("IS_SMS_ALERT")) Then
                Me.IS_SMS_ALERT.Checked = True
            Else
                Me.IS_SMS_ALERT.Checked = False
            End If
            Me.ALERT_MOBILE.Text = ListViewEx1.SelectedItems(0).Tag("ALERT_MOBILE").ToString
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        UpdateEvent()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        DeleteEvent()
    End Sub

    ''' <summary>
    ''' Both picture boxes close the form after a 100 ms fade-out.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drag state: bFormDragging is true between MouseDown and MouseUp on PictureBox1, and
    ''' oPointClicked holds the grab point in PictureBox1 coordinates.
    ''' </summary>
    Dim oOriginalRegion As Region = Nothing
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            ' The point is converted through the form, so it gives the screen position of that
            ' offset from the form's client area.
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracting the grab point, the caption height and the border height turns that
            ' client-based screen point into the outer window corner. For example, grabbing at
            ' (30,10) and moving to (35,12), with caption 23 and border 1, gives the client origin
            ' plus (5,-22).
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Releasing the mouse ends the drag, so later moves no longer shift the form.
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is shown while the pointer is over it or over PictureBox4, and hidden when
        ' the pointer leaves PictureBox5.
        Me.PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        Me.PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        Me.PictureBox5.Visible = True
    End Sub
End Class
