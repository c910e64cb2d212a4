''' <summary>
''' A small pop-up form that fades in on load, shows today's date and switches its content area as
''' the pointer moves over a row of twelve category labels. Each label's MouseMove handler calls
''' zitijiacu and zhishiqiehuan with the same index from 1 to 12, so the bold label and the visible
''' zhishibiao marker always match. Each MouseEnter handler picks the content: the first two labels
''' fill Panel1 with a newly built control and hide WebBrowser1, and the other ten hide Panel1 and
''' navigate WebBrowser1 to a page. The label dingbu serves as a drag handle through bFormDragging
''' and oPointClicked, and paired hover handlers swap the close and minimize images.
''' </summary>
Public Class MiniWindow
    ' **** 窗体拖动所需 ************************************************************
    Private oOriginalRegion As Drawing.Region = Nothing     ' 保存窗体原始region
    ' 窗体拖动变量
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' Pointer position inside dingbu at the moment of the press. It is written by dingbu_MouseDown
    ''' and read by dingbu_MouseMove, and it only matters while bFormDragging is True.
    ''' </summary>
    Private oPointClicked As Point
    ' **** 窗体拖动所需 ************************************************************

    ' **** AnimateWindow函数所需 ***************************************************
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    ' 动画播放的方式
    Private Const AW_HOR_POSITIVE As Integer = &H1      ' 从左到右打开窗体
    Private Const AW_HOR_NEGATIVE As Integer = &H2      ' 从右到左打开窗体
    Private Const AW_VER_POSITIVE As Integer = &H4      ' 从上到下打开窗体
    Private Const AW_VER_NEGATIVE As Integer = &H8      ' 从下到上打开窗体
    Private Const AW_CENTER As Integer = &H10           ' 中心展开窗体
    Private Const AW_HIDE As Integer = &H10000          ' 隐藏窗体
    Private Const AW_ACTIVATE As Integer = &H20000      ' 激活窗体
    Private Const AW_SLIDE As Integer = &H40000         ' 滑动打开窗体
    ''' <summary>
    ''' These are bit flags combined with Or. The load handler passes AW_ACTIVATE Or AW_BLEND, which
    ''' is &amp;H20000 Or &amp;H80000 = &amp;HA0000. Direction flags such as AW_HOR_POSITIVE only
    ''' apply to roll or slide animations, so they have no effect together with AW_BLEND.
    ''' </summary>
    Private Const AW_BLEND As Integer = &H80000         ' 半透明方式打开窗体

    ' **** AnimateWindow函数所需 ***************************************************

    Private Sub MiniWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Me.Handle creates the window handle if it does not exist yet. The call runs a 200 ms
        ' blend that shows and activates the window.
        Call AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        ' Pushes the form's current style settings to the native window, which the animation call
        ' above has already created through Me.Handle.
        Me.UpdateStyles()
        ' The date label is filled only here, from the clock at load time; no other code shown
        ' refreshes it.
        jiazaiday()
        ' tianqijiazai is a second browser control, separate from WebBrowser1. It loads one fixed
        ' page once at startup, and its DocumentCompleted handler does nothing.
        tianqijiazai.Navigate("http://www.selvelio.example/ruanjian_tc/weather.html")
        ' This startup state is the same one changgui_MouseEnter produces: browser hidden, Panel1
        ' shown and holding a fresh RoutineRemind. The form therefore opens as if the first
        ' category were hovered, though the bold font and marker are not set until the pointer
        ' moves over a label.
        WebBrowser1.Visible = False '控件隐藏；
        Panel1.Visible = True
        jibentixing()
    End Sub

    ''' <summary>
    ''' Replaces everything in Panel1 with a new RoutineRemind. It runs at load and on every
    ''' changgui MouseEnter, so each hover builds a new instance, and any state the previous
    ''' instance held is lost when it is disposed.
    ''' </summary>
    Sub jibentixing()
        Dim r1 As New RoutineRemind
        ' Disposing a child control also removes it from Panel1.Controls, so the loop counts down
        ' to keep the remaining indexes valid. With two children, i is 1 and then 0. Counting up
        ' would dispose index 0, shift the old index 1 down to 0, and then ask for an index 1 that
        ' no longer exists.
        For i As Integer = Panel1.Controls.Count - 1 To 0 Step -1
            Panel1.Controls(i).Dispose()
        Next
        ' The collection is emptied again after the loop, so Add below always leaves Panel1 with
        ' exactly one child.
        Panel1.Controls.Clear()
        Panel1.Controls.Add(r1)
        ' Show sets Visible to True on the new control after it has been parented to Panel1.
        r1.Show()
    End Sub
    ''' <summary>
    ''' The same teardown as jibentixing, but it hosts a BasicRemind and is called from
    ''' jibeng_MouseEnter. If the disposal steps change, change them in both methods.
    ''' </summary>
    Sub jibengtixing1()
        Dim r2 As New BasicRemind
        For i As Integer = Panel1.Controls.Count - 1 To 0 Step -1
            Panel1.Controls(i).Dispose()
        Next
        Panel1.Controls.Clear()
        Panel1.Controls.Add(r2)
        r2.Show()
    End Sub
    ' **** 窗体标题栏上的label控件的窗体移动
    ' 随鼠标移动窗体
    Private Sub dingbu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dingbu.MouseMove
        ' The form moves only while a press that started on dingbu is still active. Without this
        ' check, simply hovering over the label would reposition the form.
        If bFormDragging Then
            With Me
                ' PointToScreen turns the event's coordinates into a screen point. The existing
                ' example below shows how subtracting the press point turns that into the form's
                ' new position.
                Dim oPoint As Drawing.Point = .PointToScreen(New Drawing.Point(e.X, e.Y))
                ' New location = mouse on screen minus the press point. Example: pressed at
                ' (100,20), mouse now at screen (500,320): the form goes to (400,300).
                oPoint.Offset(oPointClicked.X * -1, oPointClicked.Y * -1)
                Me.Location = oPoint
            End With
        End If
    End Sub
    ' 鼠标点击标题栏时的窗体移动
    Private Sub dingbu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dingbu.MouseDown
        ' Any mouse button starts a drag, because e.Button is not checked. The flag stays set
        ' until dingbu_MouseUp runs.
        bFormDragging = True
        ' The press point is stored in the same coordinates as later MouseMove events, so
        ' MouseMove can subtract it directly.
        oPointClicked = New Drawing.Point(e.X, e.Y)
    End Sub
    Private Sub dingbu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dingbu.MouseUp
        ' Ending the drag here stops MouseMove from moving the form on later hovers.
        bFormDragging = False
    End Sub
    ' **** 窗体标题栏上的label控件的窗体移动

    ' 标题栏上的关闭按钮
    Private Sub guanbi1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guanbi1.Click, guanbi.Click
        ' A single handler serves both guanbi and guanbi1, so clicking either the base image or
        ' the image shown on top of it closes the form.
        Me.Close()
    End Sub
    Private Sub guanbi1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles guanbi1.MouseLeave
        ' Leaving guanbi1 hides both hover images, so neither one stays visible once the pointer
        ' has left.
        guanbi1.Visible = False
        zuixiaohua1.Visible = False
    End Sub

    Private Sub guanbi1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles guanbi1.MouseMove
        ' Moving over guanbi1 keeps it visible. Hiding zuixiaohua1 at the same time means at most
        ' one of the two hover images is shown.
        guanbi1.Visible = True
        zuixiaohua1.Visible = False
    End Sub
    Private Sub guanbi_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles guanbi.MouseMove
        ' Moving over the base close control brings up guanbi1, the image whose MouseLeave later
        ' hides it again.
        guanbi1.Visible = True
        zuixiaohua1.Visible = False
    End Sub

    ' 标题栏上的最小化按钮
    Private Sub zuixiaohua1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles zuixiaohua1.Click
        ' Minimizes through WindowState. The form stays in memory, and reopening it does not run
        ' the load handler again.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub zuixiaohua1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles zuixiaohua1.MouseLeave
        ' This mirrors guanbi1_MouseLeave: leaving the minimize hover image hides both images.
        guanbi1.Visible = False
        zuixiaohua1.Visible = False
    End Sub

    Private Sub zuixiaohua1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zuixiaohua1.MouseMove
        ' This mirrors the close-button case with the roles reversed. zuixiaohua1 is shown and
        ' guanbi1 is hidden.
        guanbi1.Visible = False
        zuixiaohua1.Visible = True
    End Sub

    Private Sub zuixiaohua_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zuixiaohua.MouseMove
        ' Moving over the base minimize control brings up zuixiaohua1, whose own MouseLeave hides
        ' it again.
        guanbi1.Visible = False
        zuixiaohua1.Visible = True
    End Sub

    ' 下面是所需功能按钮的调用
    Private Sub changgui_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles changgui.Click
        ' A click only sets the marker. The content switch for this category happens in
        ' changgui_MouseEnter, not here.
        zhishiqiehuan(1)
    End Sub
    Private Sub changgui_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles changgui.MouseEnter
        ' Entering the label rebuilds Panel1 through jibentixing each time, even when
        ' RoutineRemind is already showing.
        WebBrowser1.Visible = False '控件隐藏；
        Panel1.Visible = True
        jibentixing()
    End Sub

    Private Sub changgui_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles changgui.MouseMove
        ' MouseMove fires on every small pointer movement, so this pair of calls runs many times
        ' during one hover. Each zitijiacu call creates twelve new Font objects.
        zitijiacu(1)
        zhishiqiehuan(1)
    End Sub

    ''' <summary>
    ''' Shows exactly one of the twelve zhishibiao markers. Values 1 to 12 map in label order:
    ''' changgui, jibeng, zixun, shishang, chanping, qiye, shangji, zhaoping, guanli, zhuanjia,
    ''' zhanhui, gouwu. For example, x = 3 leaves only zhishibiao3 visible.
    ''' </summary>
    Public Sub zhishiqiehuan(ByVal x As Integer)
        ' Any value outside 1 to 12 matches no Case and leaves every marker as it was. Each branch
        ' sets all twelve markers, so a new category needs a new branch and an extra line in every
        ' existing branch.
        Select Case x
            Case 1
                zhishibiao1.Visible = True
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 2
                zhishibiao1.Visible = False
                zhishibiao2.Visible = True
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 3
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = True
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 4
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = True
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 5
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = True
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 6
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = True
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 7
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = True
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 8
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = True
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 9
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = True
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 10
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = True
                zhishibiao11.Visible = False
                zhishibiao12.Visible = False
            Case 11
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = True
                zhishibiao12.Visible = False
            Case 12
                zhishibiao1.Visible = False
                zhishibiao2.Visible = False
                zhishibiao3.Visible = False
                zhishibiao4.Visible = False
                zhishibiao5.Visible = False
                zhishibiao6.Visible = False
                zhishibiao7.Visible = False
                zhishibiao8.Visible = False
                zhishibiao9.Visible = False
                zhishibiao10.Visible = False
                zhishibiao11.Visible = False
                zhishibiao12.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Makes the label at index a bold and sets the other eleven to Regular, using the same 1-to-12
    ''' order as zhishiqiehuan. For example, a = 5 bolds chanping. A value outside the range matches
    ''' no Case and changes no font.
    ''' </summary>
    Public Sub zitijiacu(ByVal a As Integer)

        Select Case a
            Case 1
                ' The Font(Font, FontStyle) constructor copies the family and size from the
                ' label's current font and changes only the style. Assigning a Regular font to a
                ' label that is already Regular still replaces its Font object.
                changgui.Font = New Font(changgui.Font, FontStyle.Bold)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 2
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Bold)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 3
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Bold)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 4
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Bold)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 5
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Bold)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 6
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Bold)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 7
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Bold)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 8
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Bold)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 9
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Bold)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 10
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Bold)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 11
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Bold)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Regular)
            Case 12
                changgui.Font = New Font(changgui.Font, FontStyle.Regular)
                jibeng.Font = New Font(jibeng.Font, FontStyle.Regular)
                zixun.Font = New Font(zixun.Font, FontStyle.Regular)
                shishang.Font = New Font(shishang.Font, FontStyle.Regular)
                chanping.Font = New Font(chanping.Font, FontStyle.Regular)
                qiye.Font = New Font(qiye.Font, FontStyle.Regular)
                shangji.Font = New Font(shangji.Font, FontStyle.Regular)
                zhaoping.Font = New Font(zhaoping.Font, FontStyle.Regular)
                guanli.Font = New Font(guanli.Font, FontStyle.Regular)
                zhuanjia.Font = New Font(zhuanjia.Font, FontStyle.Regular)
                zhanhui.Font = New Font(zhanhui.Font, FontStyle.Regular)
                gouwu.Font = New Font(gouwu.Font, FontStyle.Bold)
        End Select

    End Sub
    Private Sub jibeng_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles jibeng.Click
        ' A click only moves the marker to index 2. The content switch for this label is in
        ' jibeng_MouseEnter.
        zhishiqiehuan(2)
    End Sub
    Private Sub jibeng_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles jibeng.MouseEnter
        ' Shows Panel1 again, which zixun and the later labels hide, and rebuilds it with a
        ' BasicRemind through jibengtixing1.
        WebBrowser1.Visible = False '控件隐藏；
        Panel1.Visible = True
        jibengtixing1()
    End Sub

    Private Sub jibeng_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles jibeng.MouseMove
        ' Index 2 ties this label to jibeng's bold font and to zhishibiao2.
        zitijiacu(2)
        zhishiqiehuan(2)
    End Sub

    Private Sub zixun_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles zixun.MouseEnter
        ' From this label on, content comes from WebBrowser1. Panel1 is only hidden, so the last
        ' RoutineRemind or BasicRemind stays inside it until changgui or jibeng replaces it.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        ' Navigate runs on every MouseEnter, so moving the pointer out of the label and back in
        ' reloads the page.
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_zx.html")
    End Sub

    Private Sub zixun_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zixun.MouseMove
        ' Index 3 ties this label to zhishibiao3 and to zixun's bold font.
        zitijiacu(3)
        zhishiqiehuan(3)
    End Sub

    Private Sub shishang_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shishang.MouseEnter
        ' Same pattern as zixun_MouseEnter: the browser is shown, Panel1 is hidden and the label's
        ' own page is loaded.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_ss.html")
    End Sub

    Private Sub shishang_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shishang.MouseMove
        ' Index 4 ties this label to zhishibiao4.
        zitijiacu(4)
        zhishiqiehuan(4)
    End Sub

    Private Sub chanping_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles chanping.MouseEnter
        ' The page for this label loads only when the pointer enters it. A click has no handler
        ' here.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_cp.html")
    End Sub

    Private Sub chanping_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chanping.MouseMove
        ' Index 5 ties this label to zhishibiao5 and to chanping's bold font.
        zitijiacu(5)
        zhishiqiehuan(5)
    End Sub

    Private Sub qiye_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles qiye.MouseEnter
        ' The browser is shown before Navigate runs, so any previous page stays visible until the
        ' new one replaces it.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_qy.html")
    End Sub

    Private Sub qiye_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles qiye.MouseMove
        ' Index 6 ties this label to zhishibiao6.
        zitijiacu(6)
        zhishiqiehuan(6)
    End Sub

    Private Sub shangji_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shangji.MouseEnter
        ' Same browser switch as the other web-backed labels, with this label's own page.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_sj.html")
    End Sub

    Private Sub shangji_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shangji.MouseMove
        ' Index 7 ties this label to zhishibiao7 and to shangji's bold font.
        zitijiacu(7)
        zhishiqiehuan(7)
    End Sub

    Private Sub zhaoping_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles zhaoping.MouseEnter
        ' Hides Panel1 and loads this label's page in WebBrowser1.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_zp.html")
    End Sub

    Private Sub zhaoping_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zhaoping.MouseMove
        ' Index 8 ties this label to zhishibiao8.
        zitijiacu(8)
        zhishiqiehuan(8)
    End Sub

    Private Sub guanli_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles guanli.MouseEnter
        ' Same browser switch as the other web-backed labels, using guanli's page.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_gl.html")
    End Sub

    Private Sub guanli_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles guanli.MouseMove
        ' Index 9 ties this label to zhishibiao9 and to guanli's bold font.
        zitijiacu(9)
        zhishiqiehuan(9)
    End Sub

    Private Sub zhuanjia_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles zhuanjia.MouseEnter
        ' Hides Panel1 and loads zhuanjia's page, reloading it on every MouseEnter.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_zj.html")
    End Sub

    Private Sub zhuanjia_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zhuanjia.MouseMove
        ' Index 10 ties this label to zhishibiao10.
        zitijiacu(10)
        zhishiqiehuan(10)
    End Sub

    Private Sub zhanhui_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles zhanhui.MouseEnter
        ' Same browser switch as the other web-backed labels, using zhanhui's page.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_zh.html")
    End Sub

    Private Sub zhanhui_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zhanhui.MouseMove
        ' Index 11 ties this label to zhishibiao11 and to zhanhui's bold font.
        zitijiacu(11)
        zhishiqiehuan(11)
    End Sub

    Private Sub gouwu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gouwu.MouseEnter
        ' The last category. Like the others from zixun on, it hides Panel1 and shows WebBrowser1.
        WebBrowser1.Visible = True
        Panel1.Visible = False
        WebBrowser1.Navigate("http://www.selvelio.example/ruanjian_tc/t_gw.html")
    End Sub

    Private Sub gouwu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gouwu.MouseMove
        ' Index 12 is the highest value that zitijiacu and zhishiqiehuan handle.
        zitijiacu(12)
        zhishiqiehuan(12)
    End Sub
    
    Public Sub jiazaiday()
        ' Year, month and day are joined with the characters 年, 月 and 日, with no zero padding, so
        ' month 3 appears as 3 and not 03. Three spaces separate the date from the weekday name.
        ' Now is read four times, once for each part.
        nianyueri.Text = Now.Year & "年" & Now.Month & "月" & Now.Day & "日   " & zhousu(Now.DayOfWeek)
    End Sub

    ''' <summary>
    ''' Turns a DayOfWeek value into a Chinese weekday name. DayOfWeek runs from Sunday = 0 to
    ''' Saturday = 6, so Wednesday, which is 3, gives 星期三. Any value outside 0 to 6 falls through
    ''' every branch and returns the empty string.
    ''' </summary>
    Function zhousu(ByVal zhou As Integer) As String
        ' This default is what the function returns when no branch matches.
        zhousu = ""
        If zhou = 1 Then
            zhousu = "星期一"
        ElseIf zhou = 2 Then
            zhousu = "星期二"
        ElseIf zhou = 3 Then
            zhousu = "星期三"
        ElseIf zhou = 4 Then
            zhousu = "星期四"
        ElseIf zhou = 5 Then
            zhousu = "星期五"
        ElseIf zhou = 6 Then
            zhousu = "星期六"
        ElseIf zhou = 0 Then
            ' Zero is Sunday in DayOfWeek, so it is tested last, after the Monday to Saturday
            ' values 1 to 6.
            zhousu = "星期天"
        End If
    End Function
   
    Private Sub tianqijiazai_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles tianqijiazai.DocumentCompleted

    End Sub

End Class
