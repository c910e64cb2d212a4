' Settings form for attendance rules, with three groups of combo boxes: week and month start plus
' record interval, late/early/absence thresholds, and penalty amounts. Each group is kept in its
' own table (check_baseSet, check_calc, check_calcMonery), and those tables are treated as holding
' a single settings row. On load the form fades in and GetCheckBaseSet copies the first row of
' each table into the combo boxes. Each OK button checks that its fields are filled, counts the
' rows in its table, then updates when any exist or inserts otherwise. PictureBox1 drags the
' borderless window, and PictureBox4/PictureBox5 close it with a fade-out.
Partial Public Class frmCheck1
    Inherits System.Windows.Forms.Form
#Region "--------动画效果-----"
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Set by PictureBox1_MouseDown and cleared by MouseUp; MouseMove moves the form only while it
    ''' is True.
    ''' </summary>
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' Mouse position at MouseDown, relative to PictureBox1, kept so the window keeps the same
    ''' offset under the cursor while dragging.
    ''' </summary>
    Private oPointClicked As Point

    ''' <summary>
    ''' Win32 AnimateWindow from user32; hwnd is the form handle, dwTime is the duration in
    ''' milliseconds and dwFlags combines the AW_ constants below.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" _
                       (ByVal hwnd As IntPtr, _
                        ByVal dwTime As Integer, _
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
#End Region

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here because PictureBox1_MouseDown has no Handles clause; adding one
        ' as well would run the handler twice per click.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub btn_baseOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_baseOk.Click
        Dim sql As String
        Dim dt As DataTable
        ' VB arrays take the upper bound, so values(2) holds three parameters, one per ?
        ' placeholder in the SQL below.
        Dim values(2) As Object
        If String.IsNullOrEmpty(cbo_baseBeginWeekday.Text.Trim) = True Then
            MessageBox.Show("请选择每周从周几开始考勤！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_baseBeginDay.Text.Trim) = True Then
            MessageBox.Show("请选择每月从几号开始考勤！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_baseCountTime.Text.Trim) = True Then
            MessageBox.Show("请选择考勤记录间隔时间！")
            Exit Sub
        End If
        ' The count decides between update and insert, so the table keeps one settings row rather
        ' than gaining a row on every save.
        sql = "select count(*) from check_baseSet"
        dt = AccessHandle.GetDataTable(sql)
        ' If the query returns Nothing, neither branch runs and the user sees no message.
        If dt IsNot Nothing Then
            ' count(*) always yields one row and column, so Rows(0)(0) is the row count.
            Dim count As Int32 = Convert.ToInt32(dt.Rows(0)(0))
            If count > 0 Then
                '表中存在信息，可修改
                sql = "update check_baseSet set baseBeginWeekDay=?,baseBeginDay=?,baseCountTime=?"
                values(0) = cbo_baseBeginWeekday.Text.Trim
                values(1) = cbo_baseBeginDay.Text.Trim
                values(2) = cbo_baseCountTime.Text.Trim
                ' Parameters are matched to the ? marks by position, so the order of values(0..2)
                ' must follow the column order in the SQL.
                If AccessHandle.ExeTSql(sql, values) = True Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                '插入信息
                sql = "insert into check_baseSet([baseBeginWeekDay],[baseBeginDay],[baseCountTime]) values(?,?,?)"
                values(0) = cbo_baseBeginWeekday.Text.Trim
                values(1) = cbo_baseBeginDay.Text.Trim
                values(2) = cbo_baseCountTime.Text.Trim
                If AccessHandle.ExeTSql(sql, values) = True Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub

    Private Sub btn_baseCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btn_calcCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1_calcCancel.Click
        Me.Close()
    End Sub

    Private Sub btn_calcOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1_calcOk.Click
        Dim sql As String
        Dim dt As DataTable
        ' Seven slots (0 to 6), matching the seven ? placeholders in both the update and insert
        ' statements.
        Dim values(6) As Object
        If String.IsNullOrEmpty(cbo_belateTime.Text.Trim) = True Then
            MessageBox.Show("请选择上班后多少分钟记为迟到！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_noWorkLog.Text.Trim) = True Then
            MessageBox.Show("请选择上班无签到时记为什么！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_earlyTime.Text.Trim) = True Then
            MessageBox.Show("请选择下班前提前多少分钟记为早退！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_noOffdutyLog.Text.Trim) = True Then
            MessageBox.Show("请选择下班无签退时记为什么！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_belateByNelectWorkTime.Text.Trim) = True Then
            MessageBox.Show("请选择一次迟到多少时间记为旷工！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_earlyByNeglectWorkTime.Text.Trim) = True Then
            MessageBox.Show("请选择一次早退大于多少时间记为旷工！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_offdutyByPushWorkTime.Text.Trim) = True Then
            MessageBox.Show("请选择下班后多少分钟签退记为加班！")
            Exit Sub
        End If
        sql = "select count(*) from check_calc"
        dt = AccessHandle.GetDataTable(sql)
        If dt IsNot Nothing Then
            Dim count As Int32 = Convert.ToInt32(dt.Rows(0)(0))
            ' The array is filled before the branch because both statements list columns in the
            ' same order: belate, early, noWorkLog, noOffdutyLog, then the three neglect/push
            ' times. This differs from the order of the validation checks above.
            values(0) = cbo_belateTime.Text.Trim
            values(1) = cbo_earlyTime.Text.Trim
            values(2) = cbo_noWorkLog.Text.Trim
            values(3) = cbo_noOffdutyLog.Text.Trim
            values(4) = cbo_belateByNelectWorkTime.Text.Trim
            values(5) = cbo_earlyByNeglectWorkTime.Text.Trim
            values(6) = cbo_offdutyByPushWorkTime.Text.Trim
            If count > 0 Then
                '表中存在信息，可修改
                sql = "update check_calc set belateTime=?,earlyTime=?,noWorkLog=?,noOffdutyLog=?,belateByNeglectWorkTime=?,earlyByNeglectWorkTime=?,offdutyByPushWorkTime=?"
                If AccessHandle.ExeTSql(sql, values) = True Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                '插入信息
                sql = "insert into check_calc([belateTime],[earlyTime],[noWorkLog],[noOffdutyLog],[belateByNeglectWorkTime],[earlyByNeglectWorkTime],[offdutyByPushWorkTime]) values(?,?,?,?,?,?,?)"
                If AccessHandle.ExeTSql(sql, values) = True Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub
    '通过读数据库初始化combobox
    Private Sub GetCheckBaseSet()
        Dim dtBaseSet As DataTable
        Dim sql As String = "select * from check_baseSet"
        dtBaseSet = AccessHandle.GetDataTable(sql)

        Dim dtCalc As DataTable
        sql = "select * from check_calc"
        dtCalc = AccessHandle.GetDataTable(sql)

        Dim dtMonery As DataTable
        sql = "select * from check_calcMonery"
        dtMonery = AccessHandle.GetDataTable(sql)

        If dtBaseSet IsNot Nothing Then
            ' Values are written to .Text, so a stored value shows even when it is not one of the
            ' combo box's list items.
            cbo_baseBeginWeekday.Text = dtBaseSet.Rows(0)("baseBeginWeekDay").ToString
            cbo_baseBeginDay.Text = dtBaseSet.Rows(0)("baseBeginDay").ToString
            cbo_baseCountTime.Text = dtBaseSet.Rows(0)("baseCountTime").ToString
        End If
        If dtCalc IsNot Nothing Then
            cbo_belateTime.Text = dtCalc.Rows(0)("belateTime").ToString
            cbo_earlyTime.Text = dtCalc.Rows(0)("earlyTime").ToString
            cbo_noWorkLog.Text = dtCalc.Rows(0)("noWorkLog").ToString
            cbo_noOffdutyLog.Text = dtCalc.Rows(0)("noOffdutyLog").ToString
            cbo_belateByNelectWorkTime.Text = dtCalc.Rows(0)("belateByNeglectWorkTime").ToString
            cbo_earlyByNeglectWorkTime.Text = dtCalc.Rows(0)("earlyByNeglectWorkTime").ToString
            cbo_offdutyByPushWorkTime.Text = dtCalc.Rows(0)("offdutyByPushWorkTime").ToString
        End If

        If dtMonery IsNot Nothing Then
            cbo_belateMonery.Text = dtMonery.Rows(0)("belateMonery").ToString
            cbo_earlyMonery.Text = dtMonery.Rows(0)("earlyMonery").ToString
            cbo_noWorkMonery.Text = dtMonery.Rows(0)("noWorkMonery").ToString
        End If

    End Sub
    Private Sub frmCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' AW_BLEND and AW_ACTIVATE are separate bits, so adding them equals Or-ing them: a 200 ms
        ' fade-in that also activates the window.
        AnimateWindow(Me.Handle, 200, AW_BLEND + AW_ACTIVATE)
        Me.UpdateStyles()
        ' Loading runs after the animation call, so the combo boxes are filled once the form is
        ' visible.
        GetCheckBaseSet()
    End Sub


    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2_Cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_Sure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2_Sure.Click
        ' Unlike the other two saves, this one gets the count through AccessHandle.GetObject and
        ' builds its SQL from literal numbers instead of ? parameters.
        Dim count As Int32
        Dim sql As String
        sql = "select count(*) from check_calcMonery"
        If String.IsNullOrEmpty(cbo_belateMonery.Text.Trim) = True Then
            MessageBox.Show("请设置迟到金额！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_earlyMonery.Text.Trim) = True Then
            MessageBox.Show("请设置早退金额！")
            Exit Sub
        End If
        If String.IsNullOrEmpty(cbo_noWorkMonery.Text.Trim) = True Then
            MessageBox.Show("请设置旷工金额！")
            Exit Sub
        End If
        Dim amount As Double
        ' amount is only a scratch target; each TryParse overwrites it, and OrElse stops at the
        ' first field that fails to parse.
        If Not Double.TryParse(cbo_belateMonery.Text.Trim, amount) OrElse Not Double.TryParse(cbo_earlyMonery.Text.Trim, amount) OrElse Not Double.TryParse(cbo_noWorkMonery.Text.Trim, amount) Then
            MessageBox.Show("请输入正确的金额！")
            Exit Sub
        End If
        ' Convert.ToInt32(Nothing) returns 0, so a Nothing result takes the insert branch.
        count = Convert.ToInt32(AccessHandle.GetObject(sql, Nothing))
        If count <> 0 Then
            ' Each text is converted to Double and concatenated back into the SQL. For example,
            ' "12.5" becomes belateMonery=12.5. There is no WHERE clause, so all rows are updated.
            sql = "update check_calcMonery set belateMonery=" & Convert.ToDouble(cbo_belateMonery.Text.Trim) & ",earlyMonery=" & Convert.ToDouble(cbo_earlyMonery.Text.Trim) & ",noWorkMonery=" & Convert.ToDouble(cbo_noWorkMonery.Text.Trim)
            If AccessHandle.ExeTSql(sql, Nothing) = True Then
                MessageBox.Show("修改信息成功！")
            Else
                MessageBox.Show("修改信息失败！")
            End If
        Else
            ' Same conversion as the update; inputs 10, 5 and 50 give values(10,5,50).
            sql = "insert into check_calcMonery([belateMonery],[earlyMonery],[noWorkMonery]) values(" & Convert.ToDouble(cbo_belateMonery.Text.Trim) & "," & Convert.ToDouble(cbo_earlyMonery.Text.Trim) & "," & Convert.ToDouble(cbo_noWorkMonery.Text.Trim) & ")"
            If AccessHandle.ExeTSql(sql, Nothing) = True Then
                MessageBox.Show("保存信息成功！")
            Else
                MessageBox.Show("保存信息失败！")
            End If
        End If
    End Sub

    Private Sub btn_baseCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_baseCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves both close images.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' Fades the window out over 100 ms (AW_HIDE with AW_BLEND) before Close runs.
        AnimateWindow(Me.Handle, 100, AW_BLEND + AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            ' e.X/e.Y are relative to PictureBox1 but are converted with the form's PointToScreen,
            ' which gives a screen point in the cursor's area.
            Dim oPointMoveTo As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the click offset plus caption and border height to get the window's
            ' top-left. Example: screen point (500,320), click (100,20), caption 23, border 1
            ' gives offset (-100,-44), so the location is (400,276).
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight + System.Windows.Forms.SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    ''' <summary>
    ''' Records the grab point and starts the drag that MouseMove follows until MouseUp.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Together with PictureBox4_MouseMove and PictureBox5_MouseLeave, this makes PictureBox5 a
        ' hover image shown over PictureBox4 and hidden when the mouse leaves it.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' Hovering PictureBox4 reveals PictureBox5 rather than changing PictureBox4 itself.
        PictureBox5.Visible = True
    End Sub

End Class
