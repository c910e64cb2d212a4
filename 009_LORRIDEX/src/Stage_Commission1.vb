' Maintains the staged commission ranges in the Stage_Classification table: each range has a start
' value, a maximum and a percentage, shown as one row in ListViewEx1. Load opens the shared
' OleConn, fills the list and applies the permission check, and Disposed closes that connection
' again. Selecting a row copies its Stage_ID and values into the edit fields, which the update and
' delete buttons then use as their target. Every add, update and delete writes through mydb and a
' matching *SQL call, then reloads the list. The borderless form fades in and out and is dragged
' by PictureBox1.
Imports CallaFen.CallaFen
Imports System.Data.OleDb
Partial Public Class Stage_Commission1
    ''' <summary>
    ''' Every Find, Add, Update and Delete here runs against Stage_Classification over the shared
    ''' OleConn.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "Stage_Classification")
    ''' <summary>
    ''' The Boolean result is never checked, so a failed animation leaves the form to open or close
    ''' normally.
    ''' </summary>
    Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean '窗体动画效果
    '窗体动画AnimateWindow用法说明：AnimateWindow(窗体句柄，动画播放时间，播放效果标志)
    '播放效果：
    'AW_BLEND    淡入淡出效果。使用透明度，从看不见逐渐到完全可见；
    'AW_SLIDE    滑动播放动画。窗体不是直接出现的，而是以滑动的方式展开显示出的。这种方式的效果大小取决于窗体本身的大小，而与播放时间无关；
    '以上两种方式可以被复合到任何其他的效果中。也正是因为这两种方式，调用这个函数可能返回False。
    Private Const AW_HOR_POSITIVE As Integer = &H1    '从左到右
    Private Const AW_HOR_NEGATIVE As Integer = &H2    '从右到左
    Private Const AW_VER_POSITIVE As Integer = &H4    '从上到下
    Private Const AW_VER_NEGATIVE As Integer = &H8    '从下到上
    ''' <summary>
    ''' The flags are bits and are combined with Or. For example, AW_ACTIVATE Or AW_BLEND gives
    ''' &amp;HA0000, which the Load handler uses for a fade-in.
    ''' </summary>
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' This flag is set by MouseDown and cleared by MouseUp, so MouseMove only moves the form while
    ''' the button is held on PictureBox1.
    ''' </summary>
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point

    Public Sub New()
        InitializeComponent()
        ' PictureBox1_MouseDown has no Handles clause, so this line is its only wiring.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub Stage_Commission_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' This closes the connection that Load opened, but only if it is still open.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()

        End If
    End Sub

    Private Sub Stage_Commission_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '窗体显示的动画效果一般用来制作小窗体景象
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)

        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        LoadVwList()
        ' The six numeric inputs start at 0. An add with the end still at 0 is then rejected by
        ' ButtonX1's first check.
        cushizhi.Value = 0
        cushizhi1.Value = 0
        zuizhongzhi.Value = 0
        DISCOUNT_PERCENT.Value = 0
        zuizhongzhi1.Value = 0
        NDISCOUNT_PERCENT.Value = 0
        ' This runs last, so the button states follow the permission check no matter what the
        ' loading before it did.
        jieduanxuanxian()
    End Sub
    Sub LoadVwList()
        Dim i As Integer
        Dim lvi As ListViewItem ' 接收数据列表
        Dim dta As New DataTable
        dta = mydb.Find("", "", "")
        ' The list is cleared before it is refilled, so reloading after each add, update or delete
        ' never duplicates rows.
        ListViewEx1.Items.Clear()

        For i = 0 To dta.Rows.Count - 1
            lvi = New ListViewItem
            ' The text is built as "start<提成金额<=max". Find1 depends on this exact layout when it
            ' looks for duplicates.
            lvi.Text = dta.Rows(i)("Starting_Vlue").ToString + "<提成金额<=" + dta.Rows(i)("Maximum").ToString
            lvi.SubItems.Add(dta.Rows(i)("Commission_Percentage") & "%")
            ' The whole DataRow goes into Tag, so the selection handler can read Stage_ID and the
            ' raw values without querying again.
            lvi.Tag = dta.Rows(i)
            Me.ListViewEx1.Items.Add(lvi)
        Next
        dta = Nothing
        lvi = Nothing
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The checks run in this order: the end must be above 0, then the start must not exceed
        ' the end (equal values pass), then the start must be new, then the end must be new.
        If zuizhongzhi.Value <= 0 Then
            MsgBox("    请输入提成范围！   ", MsgBoxStyle.Information, "分阶段提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If
        If cushizhi.Value > zuizhongzhi.Value Then
            MsgBox("    提成范围初始值大于了最终值！   ", MsgBoxStyle.Information, "分阶段提成设置")
            zuizhongzhi.Focus()
            Exit Sub
        End If
        If Find1(cushizhi.Value.ToString) = True Then
            MsgBox("  已经有该初始值，请重新输入！   ", MsgBoxStyle.Information, "分阶段提成设置")
            zuizhongzhi.Focus()
            Exit Sub
        End If
        ' The end value is searched with a leading "=" because it is stored after "<=" in the item
        ' text.
        If Find1("=" & zuizhongzhi.Value.ToString) = True Then
            MsgBox("  已经有该最终值，请重新输入！   ", MsgBoxStyle.Information, "分阶段提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If
        Dim fields As New Hashtable
        fields.Add("Starting_Vlue", cushizhi.Value)
        fields.Add("Maximum", zuizhongzhi.Value)
        fields.Add("Commission_Percentage", DISCOUNT_PERCENT.Value)
        mydb.Add(fields)
        ' The Stage_ID lookup runs after mydb.Add, so the highest Stage_ID is the row just written.
        fields.Add("Stage_ID", CStr(getLastId("Stage_Classification", "Stage_ID")))
        ' The same Hashtable is passed on, so AddSQL gets the three range values plus the Stage_ID
        ' added above.
        AddSQL("Stage_Classification", fields, "")
        LoadVwList()
        MsgBox("    分阶段提成添加成功！   ", MsgBoxStyle.Information, "分阶段提成设置")
    End Sub
    Function Find1(ByVal FieldName As String) As Boolean

        Find1 = False
        For Each Dd As ListViewItem In Me.ListViewEx1.Items
            Dim strings() As String
            Dim str As String
            Dim itemText As String = Dd.Text
            ' Splitting on "<" turns "100<提成金额<=500" into "100", "提成金额" and "=500". A bare number
            ' therefore only matches a start value, and "=500" only matches an end value. The
            ' comparison is an exact string match across all listed rows.
            strings = itemText.Split("<")
            For Each str In strings
                If str = FieldName Then
                    Find1 = True
                    Exit Function
                End If
            Next
        Next
    End Function
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' As when adding, an edited range must end above 0; a start of 0 is accepted.
        If zuizhongzhi1.Value <= 0 Then
            MsgBox("    请输入提成范围！   ", MsgBoxStyle.Information, "分阶段提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If
        If zuizhongzhi1.Value < cushizhi1.Value Then
            MsgBox("    提成范围初始值大于了最终值！   ", MsgBoxStyle.Information, "分阶段提成设置")
            zuizhongzhi1.Focus()
            Exit Sub
        End If
        ' An edit is refused as unchanged only when its start and end both already appear
        ' somewhere in the list and the new percentage string equals the one stored for the
        ' selected row.
        If Find1("=" & zuizhongzhi1.Value.ToString) = True And Find1(cushizhi1.Value.ToString) = True And NGRADE_NAME.Text = NDISCOUNT_PERCENT.Value.ToString Then
            MsgBox("  没有修改项，请重新输入！   ", MsgBoxStyle.Information, "分阶段提成设置")
            NDISCOUNT_PERCENT.Focus()
            Exit Sub
        End If
        Dim fields As New Hashtable
        fields.Add("Starting_Vlue", cushizhi1.Value)
        fields.Add("Maximum", zuizhongzhi1.Value)
        fields.Add("Commission_Percentage", NDISCOUNT_PERCENT.Value)
        ' The target row comes from TextBoxX1, which the selection handler fills with the selected
        ' row's Stage_ID.
        mydb.Update(fields, "Stage_ID=" + TextBoxX1.Text.Trim)
        UpdateSQL("Stage_Classification", fields, "Stage_ID=" + TextBoxX1.Text.Trim, "", False)
        LoadVwList()
        MsgBox("    员工阶段提成信息修改成功！   ", MsgBoxStyle.Information, "分阶段提成设置")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        ' With nothing selected, or right after a delete clears the box, the button does nothing
        ' and shows no prompt.
        If TextBoxX1.Text.Trim = "" Then Exit Sub
        If MsgBox("    您确定要删除该员工阶段提成！   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "分阶段提成设置") = MsgBoxResult.Ok Then
            mydb.Delete("Stage_ID=" + TextBoxX1.Text.Trim)
            DeleteSQL("Stage_Classification", "Stage_ID=" + TextBoxX1.Text.Trim, "")
            TextBoxX1.Text = ""
            LoadVwList()
            MsgBox("    分阶段提成删除成功！   ", MsgBoxStyle.Information, "分阶段提成设置")
        End If
    End Sub
    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged

        ' ItemSelectionChanged also fires on deselection. The count check skips that case, so the
        ' edit fields keep their last values.
        If sender.SelectedItems.count > 0 Then '有任何一条记录，则显示相应记录信息
            TextBoxX1.Text = CType(sender.SelectedItems(0).tag, DataRow)("Stage_ID").ToString
            Me.SGRADE_NAME.Text = Me.ListViewEx1.SelectedItems.Item(0).SubItems(0).Text
            Me.RGRADE_NAME.Text = Me.ListViewEx1.SelectedItems.Item(0).SubItems(0).Text
            ' The stored percentage is kept here as text so ButtonX2 can tell whether the
            ' percentage was changed.
            Me.NGRADE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Commission_Percentage").ToString
            ' An empty start or maximum becomes 0 instead of being passed to CDbl.
            If CType(sender.SelectedItems(0).tag, DataRow)("Starting_Vlue").ToString <> "" Then
                cushizhi1.Value = CDbl(CType(sender.SelectedItems(0).tag, DataRow)("Starting_Vlue").ToString)
            Else
                cushizhi1.Value = 0
            End If
            If CType(sender.SelectedItems(0).tag, DataRow)("Maximum").ToString <> "" Then
                zuizhongzhi1.Value = CDbl(CType(sender.SelectedItems(0).tag, DataRow)("Maximum").ToString)
            Else
                zuizhongzhi1.Value = 0
            End If
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' PictureBox4 and PictureBox5 both fade the form out over 100 ms before closing it.
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)  '将窗体关闭时有半透明的效果 
        Me.Close()
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        If bFormDragging Then
            ' The form's top-left corner is moved by the click offset plus the caption and border
            ' height. For example, a click at (10, 5) with a caption of 23 and a border of 1
            ' shifts the point by (-10, -29), so the grabbed spot stays under the cursor.
            Dim oPnt As Point = PointToScreen(New Point(e.X, e.Y))
            oPnt.Offset(oPointClicked.X * -1, _
                       (oPointClicked.Y + _
                        SystemInformation.CaptionHeight + _
                        SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPnt

        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        ' The position inside the picture box is saved so MouseMove can keep that same offset
        ' under the cursor.
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' Hovering over PictureBox4 shows PictureBox5. It hides again only when the mouse leaves
        ' PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Public Sub jieduanxuanxian()
        ' All three action buttons and the tishi label switch together, based on the single
        ' "FENJIEDUAN" check.
        If MK.gongnenquanxian("FENJIEDUAN") = True Then
            Me.tishi.Visible = False
            Me.ButtonX1.Enabled = True
            Me.ButtonX2.Enabled = True
            Me.ButtonX3.Enabled = True
        Else
            Me.tishi.Visible = True
            Me.ButtonX1.Enabled = False
            Me.ButtonX2.Enabled = False
            Me.ButtonX3.Enabled = False
        End If
    End Sub

End Class
