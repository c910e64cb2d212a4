''' <summary>
''' Connects to an attendance device over a serial port or USB, stores its connection settings, and
''' opens the other attendance dialogs. On load it lists the system's serial ports plus "USB",
''' restores saved settings from the current user's registry, and then enables or disables all
''' buttons based on a permission check. Connecting and disconnecting both go through the
''' CtrlBioComm control of the shared frmMain instance. Saving writes the settings to the registry
''' and to one configuration record through mypz, and ButtonX1 reads that record back into the
''' fields. Dragging PictureBox1 moves the window.
''' </summary>
Public Class frmMain1
    ''' <summary>
    ''' Each call in this form passes empty strings to Find and Update and reads only row 0, so the
    ''' table is treated as a single configuration record.
    ''' </summary>
    Dim mypz As New CallaFen.CallaFen(MK.OleConn, "check_configuration")

    ''' <summary>
    ''' There is one shared instance for the process; its CtrlBioComm is the device connection used
    ''' by the connect, disconnect and VisibleChanged handlers.
    ''' </summary>
    Public Shared frmMain As New frmMain

#Region "定义用到的属性"
    ''' <summary>
    ''' Flags are combined with + in this form; they are distinct bits, so + gives the same value as
    ''' Or.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, _
                        ByVal dwFlags As Integer) As Boolean
    '水平方向显示窗口，窗口从左向右滑动显示，将idAni置为此值
    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    '垂直方向显示窗口，窗口从上向下滑动显示，将idAni置为此值
    Const AW_VER_POSITIVE As Integer = &H4
    '垂直方向显示窗口，窗口从下向上滑动显示，将idAni置为此值
    Const AW_VER_NEGATIVE As Integer = &H8
    '将窗口内容从中心向外扩展，将idAni置为此值
    Const AW_CENTER As Integer = &H10
    '使用滑动，必须与以上滑动方向标志之一组合使用
    Const AW_SLIDE As Integer = &H40000
    '隐藏窗口，缺省为显示窗口
    Const AW_HIDE As Integer = &H10000
    '透明窗口动画效果
    Const AW_BLEND As Integer = &H80000
    '激活窗口，仅用于显示窗口
    Const AW_ACTIVATE As Integer = &H20000
    Private oOriginalRegion As Region = Nothing
#End Region

#Region "窗体的移动"
    ''' <summary>
    ''' Set on MouseDown and cleared on MouseUp; MouseMove moves the window only while it is True.
    ''' </summary>
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' Cursor position inside PictureBox1 at the moment of the press, subtracted on every move so
    ''' the grabbed point stays under the cursor.
    ''' </summary>
    Private oPointClicked As Point
#End Region

    Public Sub New()
        InitializeComponent()
        ' Attached here rather than with Handles, and only after InitializeComponent, because
        ' PictureBox1 exists only once that has run.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fades the window in over 200 ms; AW_BLEND + AW_ACTIVATE is &H80000 + &H20000 = &HA0000.
        AnimateWindow(Me.Handle, 200, AW_BLEND + AW_ACTIVATE)
        Me.UpdateStyles()

        Try
            Dim port() As String = System.IO.Ports.SerialPort.GetPortNames()
            Dim portElement As String
            For Each portElement In port
                If portElement <> "" Then        '空判断
                    cbo_PortNumber.Items.Add(portElement)
                End If
            Next
            ' "USB" is added last as a pseudo-port; the connect and save handlers branch on this
            ' exact text.
            cbo_PortNumber.Items.Add("USB")
            cbo_PortNumber.Refresh()
            ' GetConfigK28 catches its own errors, so this Catch handles failures in port
            ' enumeration or list filling; it then exits before the permission step, which leaves
            ' the buttons in their designer state.
            GetConfigK28()
        Catch ex As Exception
            MsgBox("   " & "没有安装考勤驱动,请安装指纹考勤驱动！ ", vbOKOnly + vbInformation, "未安装驱动")
            Exit Sub
        End Try
        ' Runs only when loading succeeded, so the button states reflect the permission result.
        jieduanxuanxian()

    End Sub

    Private Sub btn_Connection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Connection.Click

        Dim PortNumber As Integer
        Dim MachineNumber As Integer
        Dim Baud As Integer

        ' An empty port text is rejected before the USB test, so empty text never reaches either
        ' connection branch.
        If (cbo_PortNumber.Text = "") Then

            MessageBox.Show("串口号不能为空!")

            Exit Sub

        End If

        Dim portstring As String = cbo_PortNumber.Text

        If (portstring <> "USB") Then

            If (String.IsNullOrEmpty(cbo_PortNumber.Text)) Then

                MessageBox.Show("串口号不能为空!")

                Exit Sub

            End If

            If (String.IsNullOrEmpty(cbo_MachineNumber.Text)) Then

                MessageBox.Show("机器号不能为空!")

                Exit Sub

            End If

            If (String.IsNullOrEmpty(cbo_Baud.Text)) Then

                MessageBox.Show("波特率不能为空!")

                Exit Sub

            End If

            ' Port text must be "COM" followed by an integer; for example "COM3" gives port 3.
            ' This conversion and the two below run inside the Try, so non-numeric text is
            ' reported as a failed connection.
            Try
                PortNumber = Convert.ToInt32(cbo_PortNumber.Text.Substring(3))

                MachineNumber = Convert.ToInt32(cbo_MachineNumber.Text)

                Baud = Convert.ToInt32(cbo_Baud.Text)

                ' Connect_Com returns True on success; on failure the handler shows a message and
                ' stops.
                If (frmMain.CtrlBioComm.Connect_Com(PortNumber, MachineNumber, Baud)) Then

                    MessageBox.Show("考勤机连接成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                    MessageBox.Show("考勤机连接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Exit Sub

                End If

            Catch ex As Exception

                MessageBox.Show("考勤机连接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        Else

            Try
                ' The USB path uses only the machine number, and the baud box is ignored. CInt
                ' throws on empty or non-numeric text, and the Catch reports that as a failed
                ' connection.
                If (frmMain.CtrlBioComm.Connect_USB(CInt(cbo_MachineNumber.Text))) Then

                    MessageBox.Show("考勤机连接成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                    MessageBox.Show("考勤机连接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Exit Sub

                End If

            Catch ex As Exception

                MessageBox.Show("考勤机连接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        End If

    End Sub

    Private Sub btn_Disconnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Disconnection.Click

        ' Disconnects the shared control, which is the same object every connect call used.
        frmMain.CtrlBioComm.Disconnect()

    End Sub

    ''' <summary>
    ''' 根据指定的日期获取对应的中文日期
    ''' </summary>
    Private Function GetWeekDay(ByVal dateTime As Date) As String

        'Sunday
        'Monday
        'Tuesday
        'Wednesday
        'Thursday
        'Friday
        'Saturday

        Dim dayNumber As Integer = Weekday(dateTime, FirstDayOfWeek.Sunday)

        ' Weekday counts from Sunday, so it returns 1 to 7; for example a Wednesday gives 4, which
        ' maps to "星期三". Any other value is returned as its digits.
        Select Case dayNumber

            Case 1

                Return "星期日"

            Case 2

                Return "星期一"

            Case 3

                Return "星期二"

            Case 4

                Return "星期三"

            Case 5

                Return "星期四"

            Case 6

                Return "星期五"

            Case 7

                Return "星期六"

            Case Else

                Return CStr(dayNumber)

        End Select

    End Function

    ''' <summary>
    ''' Writes the three numbers under HKCU\ZKK28. CreateSubKey opens the key or creates it, and
    ''' Using closes it. The success message appears only when no exception occurred.
    ''' </summary>
    Private Sub SaveConfigK28(ByVal port As Integer, ByVal machine As Integer, ByVal baud As Integer)

        Try

            Dim rk As Microsoft.Win32.RegistryKey

            rk = My.Computer.Registry.CurrentUser.CreateSubKey("ZKK28")

            Using rk

                ' Integers passed to SetValue are stored as DWORD values, which GetConfigK28 later
                ' turns back into text.
                rk.SetValue("portValue", port)

                rk.SetValue("machineValue", machine)

                rk.SetValue("baudValue", baud)

            End Using

        Catch ex As Exception

            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End Try

        MessageBox.Show("保存配置成功!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub GetConfigK28()

        Try

            Dim rk As Microsoft.Win32.RegistryKey

            ' OpenSubKey returns Nothing when the key is absent, so on a first run the fields keep
            ' their defaults.
            rk = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")

            Using rk

            If Not rk Is Nothing Then

                ' The port is stored without its prefix, so "COM" is added back; a stored 3
                ' becomes "COM3", the form that Substring(3) parses. If a value is missing,
                ' GetValue returns Nothing, ToString throws, and the Catch shows the message.
                cbo_PortNumber.Text = "COM" & rk.GetValue("portValue").ToString()

                cbo_MachineNumber.Text = rk.GetValue("machineValue").ToString()

                cbo_Baud.Text = rk.GetValue("baudValue").ToString()

            End If

            End Using

        Catch ex As Exception

            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End Try

    End Sub

    Private Sub btn_SaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveConfig.Click

        Dim portstring As String = cbo_PortNumber.Text
        ' The serial path validates the fields, parses them, writes the registry, then the record.
        ' The USB path writes only the record.
        If (portstring <> "USB") Then

            If (String.IsNullOrEmpty(cbo_PortNumber.Text)) Then

                MessageBox.Show("串口号不能为空!")

                Exit Sub

            End If

            If (String.IsNullOrEmpty(cbo_MachineNumber.Text)) Then

                MessageBox.Show("机器号不能为空!")

                Exit Sub

            End If

            If (String.IsNullOrEmpty(cbo_Baud.Text)) Then

                MessageBox.Show("波特率不能为空!")

                Exit Sub

            End If

            Dim portNumber As Integer

            Dim MachineNumber As Integer

            Dim Baud As Integer

            ' A parse failure exits here, so neither the registry nor the record is changed.
            Try

                portNumber = Convert.ToInt32(cbo_PortNumber.Text.Substring(3))

                MachineNumber = Convert.ToInt32(cbo_MachineNumber.Text)

                Baud = Convert.ToInt32(cbo_Baud.Text)

            Catch ex As Exception

                MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End Try

            ' Its success message appears before the record is written; the serial path shows no
            ' message of its own afterwards.
            SaveConfigK28(portNumber, MachineNumber, Baud)

            Dim dt As New DataTable
            Dim ht As New Hashtable
            dt = mypz.Find("", "", "")
            ' With no record an Add inserts one; otherwise Update rewrites the existing record.
            If dt.Rows.Count <= 0 Then

                ' The record keeps the raw combo text, for example "COM3", while the registry
                ' keeps the bare number 3.
                ht.Add("Serial_Number", cbo_PortNumber.Text)
                ht.Add("Machine_Number", cbo_MachineNumber.Text)
                ht.Add("Baud_Rate", cbo_Baud.Text)
                mypz.Add(ht)

            Else

                ht.Add("Serial_Number", cbo_PortNumber.Text)
                ht.Add("Machine_Number", cbo_MachineNumber.Text)
                ht.Add("Baud_Rate", cbo_Baud.Text)
                mypz.Update(ht, "")

            End If

        Else

            ' No Baud_Rate key is added for USB, and the registry is left untouched.
            Dim dt As New DataTable
            Dim ht As New Hashtable
            dt = mypz.Find("", "", "")
            If dt.Rows.Count <= 0 Then

                ht.Add("Serial_Number", cbo_PortNumber.Text)
                ht.Add("Machine_Number", cbo_MachineNumber.Text)
                mypz.Add(ht)

            Else

                ht.Add("Serial_Number", cbo_PortNumber.Text)
                ht.Add("Machine_Number", cbo_MachineNumber.Text)
                mypz.Update(ht, "")
            End If

            MessageBox.Show("保存成功！")

        End If

    End Sub

    ''' <summary>
    ''' Each dialog button opens its form modally, so this form waits until the dialog closes.
    ''' </summary>
    Private Sub btn_KQGZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KQGZ.Click
        Dim frmCheck As New frmCheck

        frmCheck.ShowDialog()

    End Sub

    Private Sub btn_XYGZWLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_XYGZWLR.Click

        Dim frmSetUserInfoToK28 As New frmSetUserInfoToK28

        frmSetUserInfoToK28.ShowDialog()

    End Sub

    Private Sub btn_BCGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BCGL.Click

        Dim frmClassManger As New frmClassManger

        frmClassManger.ShowDialog()

    End Sub

    Private Sub btn_SDKQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SDKQ.Click

        MessageBox.Show("暂不支持此功能！")

    End Sub

    ''' <summary>
    ''' Fires on both show and hide. QueryState fills iState, and the connection is closed when the
    ''' query succeeds and reports 0.
    ''' </summary>
    Private Sub frmMain_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        Dim iState As Integer

        iState = -1

        If frmMain.CtrlBioComm.QueryState(iState) AndAlso iState = 0 Then

            Call frmMain.CtrlBioComm.Disconnect()

        End If

    End Sub

    Private Sub btn_KQTJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KQTJ.Click

        Dim frmCheckStatistics As New frmCheckStatistics

        frmCheckStatistics.ShowDialog()

    End Sub

    Private Sub btn_CXJL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CXJL.Click

        Dim frmCheckLog As New frmCheckLog

        frmCheckLog.ShowDialog()

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim dt As New DataTable
        Dim ht As New Hashtable
        dt = mypz.Find("", "", "")
        ' Loads only the first record into the fields; when there are no rows the fields are left
        ' as they are.
        If dt.Rows.Count > 0 Then

            If (dt.Rows(0)("Serial_Number") = "USB") Then

                cbo_PortNumber.Text = dt.Rows(0)("Serial_Number").ToString
                cbo_MachineNumber.Text = dt.Rows(0)("Machine_Number").ToString
                ' The baud box is disabled for USB and its text is not loaded, matching the
                ' connect path, which ignores baud for USB.
                cbo_Baud.Enabled = False

            Else

                ' The box is enabled again because an earlier USB load or selection may have
                ' disabled it.
                cbo_Baud.Enabled = True
                cbo_PortNumber.Text = dt.Rows(0)("Serial_Number").ToString
                cbo_MachineNumber.Text = dt.Rows(0)("Machine_Number").ToString
                cbo_Baud.Text = dt.Rows(0)("Baud_Rate").ToString

            End If

        End If

    End Sub

    Private Sub cbo_PortNumber_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_PortNumber.SelectionChangeCommitted

        ' Reads SelectedItem through late binding on sender, which works only while Option Strict
        ' is off.
        If (sender.selecteditem.ToString = "USB") Then

            cbo_Baud.Enabled = False

        Else

            cbo_Baud.Enabled = True

        End If

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades the window out over 100 ms before closing; PictureBox4 and PictureBox5 both close
        ' the form.
        AnimateWindow(Me.Handle, 100, AW_BLEND + AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the click point and the caption and border heights from the cursor's
            ' screen point. For example, a screen point of (300,200), a click at (10,5), caption
            ' 23 and border 1 give (290,171).
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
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
        ' Moving over PictureBox4 or PictureBox5 shows PictureBox5, and leaving PictureBox5 hides
        ' it again, so PictureBox5 acts as the hover image.
        Me.PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        Me.PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        Me.PictureBox5.Visible = True
    End Sub

    Sub jieduanxuanxian()
        ' When MK.gongnenquanxian("KAOQINGGUANLI") is True, all ten buttons are enabled and tishi
        ' is hidden; otherwise the buttons are disabled and tishi is shown.
        If MK.gongnenquanxian("KAOQINGGUANLI") Then
            tishi.Visible = False
            btn_Connection.Enabled = True
            btn_Disconnection.Enabled = True
            btn_SaveConfig.Enabled = True
            btn_KQGZ.Enabled = True
            btn_XYGZWLR.Enabled = True
            btn_BCGL.Enabled = True
            btn_CXJL.Enabled = True
            btn_KQTJ.Enabled = True
            btn_SDKQ.Enabled = True
            ButtonX1.Enabled = True
        Else
            tishi.Visible = True
            btn_Connection.Enabled = False
            btn_Disconnection.Enabled = False
            btn_SaveConfig.Enabled = False
            btn_KQGZ.Enabled = False
            btn_XYGZWLR.Enabled = False
            btn_BCGL.Enabled = False
            btn_CXJL.Enabled = False
            btn_KQTJ.Enabled = False
            btn_SDKQ.Enabled = False
            ButtonX1.Enabled = False
        End If
    End Sub
End Class
