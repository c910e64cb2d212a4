Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Web.Services
Imports CallaFen
Imports System.Runtime.InteropServices

''' <summary>
''' Member report form. It builds a filter from the search fields, fills the grid from View_Member
''' and sums balance, debt, remaining visits and points into the footer boxes.
''' </summary>
Public Class MemberStat1
    Dim mydb As CallaFen.CallaFen = New CallaFen.CallaFen(MK.OleConn, "View_Member")
    '窗体拖动圆角实现所需的函数
    Dim oOriginalRegion As Region = Nothing
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point
    Const AW_HOR_POSITIVE As Int32 = &H1
    Const AW_HOR_NEGATIVE As Int32 = &H2
    Const AW_VER_POSITIVE As Int32 = &H4
    Const AW_VER_NEGATIVE As Int32 = &H8
    Const AW_CENTER As Int32 = &H10
    Const AW_HIDE As Int32 = &H10000
    Const AW_ACTIVATE As Int32 = &H20000
    Const AW_SLIDE As Int32 = &H40000
    Const AW_BLEND As Int32 = &H80000
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Public Sub New()
        InitializeComponent()
        ' Dragging starts from PictureBox1's MouseDown, which is attached here rather than through
        ' Handles.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '这两个为窗体的显示动画
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        ' 优化启动
        Me.UpdateStyles()
        ' The shared connection opened here is closed again in the Disposed handler.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        Load_MEMBER_GRADE(MEMBER_GRADE_ID) '载入会员分类
        ' The blank first entry lets the grade be left unselected. An empty Text skips the
        ' GRADE_Name clause.
        MEMBER_GRADE_ID.Items.Insert(0, "") ' 第一行为空
        MEMBER_GRADE_ID.Text = ""
    End Sub
    '下面是搜索并刷新会员列表
    Sub LoadVwList()
        Dim Vw_ds As New DataTable
        Dim where_Str As String = ""
        ' Each text filter is an exact match, with single quotes doubled. "and" is only added once
        ' an earlier clause exists.
        If MEMBER_NO.Text <> "" Then
            If where_Str <> "" Then
                where_Str = where_Str & " and  MEMBER_NO='" & MEMBER_NO.Text.Replace("'", "''") & "'  "
            Else
                where_Str = where_Str & "   MEMBER_NO='" & MEMBER_NO.Text.Replace("'", "''") & "'  "
            End If
        End If '会员卡号
        If MEMBER_NAME.Text <> "" Then
            If Trim(where_Str) <> "" Then
                where_Str = where_Str & " and  MEMBER_NAME='" & MEMBER_NAME.Text.Replace("'", "''") & "'  "
            Else
                where_Str = where_Str & "   MEMBER_NAME='" & MEMBER_NAME.Text.Replace("'", "''") & "'  "
            End If
        End If '主要姓名
        If MEMBER_GRADE_ID.Text <> "" Then
            If Trim(where_Str) <> "" Then
                where_Str = where_Str & " and  GRADE_Name='" & MEMBER_GRADE_ID.Text.Replace("'", "''") & "'  "
            Else
                where_Str = where_Str & "   GRADE_Name='" & MEMBER_GRADE_ID.Text.Replace("'", "''") & "'  "
            End If
        End If
        If MOBILE_NO.Text <> "" Then
            If Trim(where_Str) <> "" Then
                where_Str = where_Str & " and  MOBILE_NO='" & MOBILE_NO.Text.Replace("'", "''") & "'  "
            Else
                where_Str = where_Str & "   MOBILE_NO='" & MOBILE_NO.Text.Replace("'", "''") & "'  "
            End If
        End If

        If IDENTITY_NO.Text <> "" Then
            If Trim(where_Str) <> "" Then
                where_Str = where_Str & " and  IDENTITY_NO='" & IDENTITY_NO.Text.Replace("'", "''") & "'  "
            Else
                where_Str = where_Str & "   IDENTITY_NO='" & IDENTITY_NO.Text.Replace("'", "''") & "'  "
            End If
        End If

        If ADDRESS.Text <> "" Then
            If Trim(where_Str) <> "" Then
                where_Str = where_Str & " and  ADDRESS='" & ADDRESS.Text.Replace("'", "''") & "'  "
            Else
                where_Str = where_Str & "   ADDRESS='" & ADDRESS.Text.Replace("'", "''") & "'  "
            End If
        End If
        If COMPANY.Text <> "" Then
            If Trim(where_Str) <> "" Then
                where_Str = where_Str & " and  COMPANY='" & COMPANY.Text.Replace("'", "''") & "'  "
            Else
                where_Str = where_Str & "   COMPANY='" & COMPANY.Text.Replace("'", "''") & "'  "
            End If
        End If
        If COMMENT.Text <> "" Then
            If Trim(where_Str) <> "" Then
                where_Str = where_Str & " and  COMMENT='" & COMMENT.Text.Replace("'", "''") & "'  "
            Else
                where_Str = where_Str & "   COMMENT='" & COMMENT.Text.Replace("'", "''") & "'  "
            End If
        End If
        If CheckBox3.Checked = True Then
            If Trim(where_Str) <> "" Then
                ' Both points bounds are inclusive. If Input1 is larger than Input2, no row can
                ' match.
                where_Str = where_Str & " and  BONUS>=" & Input1.Value & " and  BONUS<=" & Input2.Value & ""
            Else
                where_Str = where_Str & " BONUS>=" & Input1.Value & " and BONUS<=" & Input2.Value & "  "
            End If
        End If
        If CheckBox2.Checked = True Then
            If Trim(where_Str) <> "" Then
                ' Both balance bounds are inclusive. They are used whenever CheckBox2 is checked,
                ' whether or not the inputs are visible.
                where_Str = where_Str & " and  BALANCE>=" & BALANCE_NUM.Value & " and BALANCE<=" & EndBALANCE_NUM.Value & " "
            Else
                where_Str = where_Str & "  BALANCE>=" & BALANCE_NUM.Value & " and BALANCE<=" & EndBALANCE_NUM.Value & "  "
            End If
        End If
        If CheckBox1.Checked = True Then
            If Trim(where_Str) <> "" Then
                ' Counts any non-zero debt, both negative and positive. A zero or null Owe_Money
                ' is left out.
                where_Str = where_Str & " and ( Owe_Money< " & 0 & " or Owe_Money> " & 0 & " )"
            Else
                where_Str = where_Str & "  ( Owe_Money< " & 0 & " or Owe_Money> " & 0 & " )"
            End If
        End If
        ' where_Str stays empty when no filter is set or checked.
        Vw_ds = mydb.Find("", where_Str, "")
        DataGridViewX1.Rows.Clear()
        Dim Vw_i As Integer
        Dim dgr As DataGridViewRow
        For Vw_i = 0 To Vw_ds.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            ' Rows(Vw_i) is the row just added, because the grid was cleared above and users
            ' cannot add rows.
            dgr = DataGridViewX1.Rows(Vw_i)
            ' Cell indexes 0 to 22 follow the designer column order. The column names do not match
            ' their headers, so the position is what decides where each field shows.
            dgr.Cells(0).Value = Vw_ds.Rows(Vw_i)("MEMBER_NO").ToString 'VwList
            dgr.Cells(1).Value = Vw_ds.Rows(Vw_i)("GRADE_Name").ToString 'VwList
            dgr.Cells(2).Value = Vw_ds.Rows(Vw_i)("MEMBER_NAME").ToString 'VwList
            dgr.Cells(3).Value = Vw_ds.Rows(Vw_i)("BALANCE").ToString 'VwList'余额
            dgr.Cells(4).Value = Vw_ds.Rows(Vw_i)("Owe_Money").ToString 'VwList
            dgr.Cells(5).Value = Vw_ds.Rows(Vw_i)("LEAVING_DEAL_TIMES").ToString 'VwList
            'VwList'积分
            dgr.Cells(6).Value = Vw_ds.Rows(Vw_i)("BONUS").ToString 'VwList
            dgr.Cells(7).Value = Vw_ds.Rows(Vw_i)("SEXName").ToString 'VwList
            dgr.Cells(8).Value = Vw_ds.Rows(Vw_i)("TEL").ToString 'VwList
            dgr.Cells(9).Value = Vw_ds.Rows(Vw_i)("MOBILE_NO").ToString 'VwList
            dgr.Cells(10).Value = Vw_ds.Rows(Vw_i)("EMAIL").ToString 'VwList
            dgr.Cells(11).Value = Vw_ds.Rows(Vw_i)("IDENTITY_NO").ToString 'VwList
            dgr.Cells(12).Value = Vw_ds.Rows(Vw_i)("QQ").ToString 'VwList
            ' A Calendar_Judgment of "0" or empty means the birthday is shown as a date from
            ' BIRTHDAY_YEAR, or an empty cell when BIRTHDAY_YEAR is null. Any other value shows the
            ' stored Lunar_Calendar text instead.
            If (Vw_ds.Rows(Vw_i)("Calendar_Judgment").ToString = "0") Or (Vw_ds.Rows(Vw_i)("Calendar_Judgment").ToString = "") Then
                dgr.Cells(13).Value = If(IsDBNull(Vw_ds.Rows(Vw_i)("BIRTHDAY_YEAR")), "", CDate(Vw_ds.Rows(Vw_i)("BIRTHDAY_YEAR")).ToShortDateString())
            Else
                dgr.Cells(13).Value = Vw_ds.Rows(Vw_i)("Lunar_Calendar").ToString 'VwList
            End If
            dgr.Cells(14).Value = Vw_ds.Rows(Vw_i)("ADDRESS").ToString 'VwList
            dgr.Cells(15).Value = Vw_ds.Rows(Vw_i)("COMPANY").ToString 'VwList
            dgr.Cells(16).Value = Vw_ds.Rows(Vw_i)("CUSTOM_C1").ToString 'VwList
            dgr.Cells(17).Value = Vw_ds.Rows(Vw_i)("CUSTOM_C2").ToString 'VwList
            dgr.Cells(18).Value = Vw_ds.Rows(Vw_i)("CUSTOM_C3").ToString 'VwList
            dgr.Cells(19).Value = Vw_ds.Rows(Vw_i)("CUSTOM_C4").ToString 'VwList
            dgr.Cells(20).Value = Vw_ds.Rows(Vw_i)("COMMENT").ToString 'VwList
            dgr.Cells(21).Value = Vw_ds.Rows(Vw_i)("REG_DATE").ToString 'VwList
            dgr.Cells(22).Value = Vw_ds.Rows(Vw_i)("VALIDITY_DATE").ToString 'VwList
            If Vw_ds.Rows(Vw_i)("BALANCE").ToString <> "" Then
                ' VB adds numerically here because the row value is a number, so the box text is
                ' read as Double. For example, "0" + 12.5 gives 12.5, and then 12.5 + 3 gives
                ' 15.5. The totals only start from zero because ButtonX1_Click resets the boxes
                ' first.
                KA_MONEY.Text = (KA_MONEY.Text + Vw_ds.Rows(Vw_i)("BALANCE"))
            End If
            If Vw_ds.Rows(Vw_i)("Owe_Money").ToString <> "" Then
                QIAN_MONEY.Text = (QIAN_MONEY.Text + Vw_ds.Rows(Vw_i)("Owe_Money"))
            End If
            If Vw_ds.Rows(Vw_i)("LEAVING_DEAL_TIMES").ToString <> "" Then
                TextBoxX1.Text = (TextBoxX1.Text + Vw_ds.Rows(Vw_i)("LEAVING_DEAL_TIMES"))
            End If
            If Vw_ds.Rows(Vw_i)("BONUS").ToString <> "" Then
                TextBoxX2.Text = (TextBoxX2.Text + Vw_ds.Rows(Vw_i)("BONUS"))
            End If

        Next Vw_i
        ' The grid row count equals the number of result rows, because users cannot add rows to
        ' the grid.
        RecordNum.Text = "本次搜索到会员记录：" & DataGridViewX1.Rows.Count & "条。"
        Vw_ds = Nothing
        dgr = Nothing
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        '搜索按钮
        KA_MONEY.Text = 0
        QIAN_MONEY.Text = 0
        TextBoxX1.Text = 0
        TextBoxX2.Text = 0

        LoadVwList()
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        '导出会员数据到excel
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim savePath As String = "" '把下面选择的路径装入一个变量。
            ' The default file name uses the date as year年month月day日, without zero padding.
            SaveFileDialog1.FileName = "会员统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日" '文件名自动设置 
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then '选择文件保存的路径选择完毕后，代入变量。
                savePath = SaveFileDialog1.FileName '绝对路径完整
                DataToExecl(Me.DataGridViewX1, savePath)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Shows the balance range inputs only while the box is checked. Indeterminate leaves them
        ' as they are.
        Select Case CheckBox2.CheckState
            Case CheckState.Checked
                Label15.Visible = True
                BALANCE_NUM.Visible = True
                Label16.Visible = True
                EndBALANCE_NUM.Visible = True
            Case CheckState.Unchecked
                Label15.Visible = False
                BALANCE_NUM.Visible = False
                Label16.Visible = False
                EndBALANCE_NUM.Visible = False
            Case CheckState.Indeterminate
        End Select
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Shows the points range inputs only while the box is checked. Indeterminate leaves them
        ' as they are.
        Select Case CheckBox3.CheckState
            Case CheckState.Checked
                Label17.Visible = True
                Input1.Visible = True
                Label13.Visible = True
                Input2.Visible = True
            Case CheckState.Unchecked
                Label17.Visible = False
                Input1.Visible = False
                Label13.Visible = False
                Input2.Visible = False
            Case CheckState.Indeterminate
        End Select
    End Sub
    ''关闭窗口事件

    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' The fade-out runs before Close, so the window hides over 100 ms first.
        AnimateWindow(Me.Handle, 100, AW_HIDE + AW_BLEND) '淡出方式关闭
        Me.Close()

    End Sub
    ''下面是窗体拖动圆角
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim pntMoveToPosition As Point = Me.PointToScreen(New Point(e.X, e.Y))
            '将窗体移动到鼠标单击时的位置，这样才是自然
            pntMoveToPosition.Offset(oPointClicked.X * -1, _
            (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            '移动完毕
            Me.Location = pntMoveToPosition
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True '显示关闭图标
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False '隐藏关闭图标
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' PictureBox5 lies over PictureBox4 at the same spot. Hovering 4 shows 5, and leaving 5
        ' hides it again. Clicking either one closes the form.
        PictureBox5.Visible = True '显示关闭图标
    End Sub

End Class
