' Lets the user choose a serial port or USB, connect to and disconnect from the device behind the
' CtrlBioComm control, store the port, machine number and baud rate, and open the other attendance
' forms as modal dialogs. On load it fills the port list, restores the last serial settings from
' the current user's ZKK28 registry key and then enables or disables the action buttons through
' jieduanxuanxian. Settings are kept in two places: the registry, in serial mode only, and a
' single row written through mypz, which ButtonX1 reads back into the controls. Every device call
' goes through the shared frmMain1 instance, not Me.
Imports zkemkeeper
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Public Class frmMain
    ''' <summary>
    ''' Table helper built from MK.OleConn and "check_configuration"; the save and reload handlers
    ''' treat its first row as the only stored configuration, since Find, Add and Update are called
    ''' with empty arguments.
    ''' </summary>
    Dim mypz As New CallaFen.CallaFen(MK.OleConn, "check_configuration")
    ''' <summary>
    ''' Single shared form instance whose CtrlBioComm is used by connect, disconnect and the
    ''' visibility check, so they all act on one device connection whichever frmMain instance raised
    ''' the event.
    ''' </summary>
    Public Shared frmMain1 As frmMain = New frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Only port enumeration and the list updates can reach the outer Catch, because
            ' GetConfigK28 catches its own errors; on that path Exit Sub also skips
            ' jieduanxuanxian, leaving the buttons as the designer set them.
            Dim portNames() As String = System.IO.Ports.SerialPort.GetPortNames()
            For Each portNames1 As String In portNames
                If portNames1 <> "" Then
                    Me.cbo_PortNumber.Items.Add(portNames1)
                End If
            Next
            ' "USB" is appended after the real ports, so it is always the last entry and stays a
            ' fixed literal that the connect and save handlers compare against.
            Me.cbo_PortNumber.Items.Add("USB")
            Me.cbo_PortNumber.Refresh()
            ' Saved settings are applied after the list is filled; setting Text does not raise
            ' SelectionChangeCommitted, so the baud box stays enabled even when USB is restored.
            Me.GetConfigK28()

        Catch ex As Exception
            MsgBox("   没有安装考勤驱动,请安装指纹考勤驱动！ ", MsgBoxStyle.Information, "未安装驱动")
            Exit Sub
        End Try
        jieduanxuanxian()
    End Sub

    Private Sub btn_Connection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Connection.Click
        ' This empty check covers both branches; the later IsNullOrEmpty check on the port text in
        ' the serial branch can no longer fail.
        If cbo_PortNumber.Text = "" Then
            MessageBox.Show("串口号不能为空!")
            Exit Sub
        End If
        If cbo_PortNumber.Text <> "USB" Then
            If String.IsNullOrEmpty(cbo_PortNumber.Text) Then
                MessageBox.Show("串口号不能为空!")
                Exit Sub
            End If

            If String.IsNullOrEmpty(cbo_MachineNumber.Text) Then
                MessageBox.Show("机器号不能为空!")
                Exit Sub
            End If

            If String.IsNullOrEmpty(cbo_Baud.Text) Then
                MessageBox.Show("波特率不能为空!")
                Exit Sub
            End If

            ' The port text must be "COM" followed by digits, for example "COM12" gives 12. These
            ' conversions sit inside the Try, so a shorter or non-numeric entry shows the failure
            ' message.
            Try
                Dim portValue As Integer = Convert.ToInt32(cbo_PortNumber.Text.Substring(3))
                Dim machineValue As Integer = Convert.ToInt32(cbo_MachineNumber.Text)
                Dim baudValue As Integer = Convert.ToInt32(cbo_Baud.Text)

                ' Connect_Com gets three numbers: the digits after "COM", the machine number and
                ' the baud rate, e.g. "COM3", "1", "9600" gives 3, 1, 9600.
                If (frmMain.frmMain1.CtrlBioComm.Connect_Com(portValue, machineValue, baudValue)) Then
                    MessageBox.Show("考勤机连接成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    MessageBox.Show("考勤机连接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show("考勤机连接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            Try
                ' The USB branch checks only that the machine number converts; an empty or
                ' non-numeric entry makes CInt throw, which shows the same failure message as a
                ' refused connection.
                If (frmMain.frmMain1.CtrlBioComm.Connect_USB(CInt(cbo_MachineNumber.Text))) Then
                    MessageBox.Show("考勤机连接成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    MessageBox.Show("考勤机连接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show("考勤机连接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

    End Sub

    Private Sub btn_Disconnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Disconnection.Click
        ' Nothing checks whether a connection exists first; the call goes straight to the shared
        ' control.
        frmMain.frmMain1.CtrlBioComm.Disconnect()
    End Sub
    Private Function GetWeekDay(ByVal dateTime As Date) As String
        Dim weekDayInt As Integer = -1
        ' With Sunday as the first day, Weekday returns 1 to 7, so a Monday gives 2 and maps to
        ' the second case; the Else branch returns the raw number as text.
        weekDayInt = Weekday(dateTime, FirstDayOfWeek.Sunday)
        Select Case weekDayInt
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
                Return CStr(weekDayInt)
        End Select
    End Function

    Private Sub SaveConfigK28(ByVal port As Integer, ByVal machine As Integer, ByVal baud As Integer)
        Try
            Dim regKeyCompany As Microsoft.Win32.RegistryKey
            ' CreateSubKey opens the key under HKEY_CURRENT_USER or creates it, so the first save
            ' and later saves both overwrite the same three integer values.
            regKeyCompany = My.Computer.Registry.CurrentUser.CreateSubKey("ZKK28")
            regKeyCompany.SetValue("portValue", port)
            regKeyCompany.SetValue("machineValue", machine)
            regKeyCompany.SetValue("baudValue", baud)
            regKeyCompany.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' Reached only when all three writes succeed; a registry error shows its own message and
        ' returns before this.
        MessageBox.Show("保存配置成功!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Exit Sub
    End Sub

    Private Sub GetConfigK28()
        Try
            Dim regKeyAppRoot As Microsoft.Win32.RegistryKey
            ' OpenSubKey returns Nothing when nothing has been saved yet, which leaves the three
            ' boxes untouched.
            regKeyAppRoot = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If Not (regKeyAppRoot Is Nothing) Then
                ' "COM" is added back because only the number is stored, e.g. a stored 3 becomes
                ' "COM3", which the Substring(3) parse in the handlers turns back into 3.
                Me.cbo_PortNumber.Text = "COM" + regKeyAppRoot.GetValue("portValue").ToString()
                ' If one of the values is missing, GetValue gives Nothing and ToString throws; the
                ' Catch shows the message, and any box already filled keeps its new text.
                Me.cbo_MachineNumber.Text = regKeyAppRoot.GetValue("machineValue").ToString()
                Me.cbo_Baud.Text = regKeyAppRoot.GetValue("baudValue").ToString()
                regKeyAppRoot.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
    End Sub

    Private Sub btn_SaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveConfig.Click
        If cbo_PortNumber.Text <> "USB" Then
            If String.IsNullOrEmpty(cbo_PortNumber.Text) Then
                MessageBox.Show("串口号不能为空!")
                Exit Sub
            End If

            If String.IsNullOrEmpty(cbo_MachineNumber.Text) Then
                MessageBox.Show("机器号不能为空!")
                Exit Sub
            End If

            If String.IsNullOrEmpty(cbo_Baud.Text) Then
                MessageBox.Show("波特率不能为空!")
                Exit Sub
            End If

            Dim portValue As Integer
            Dim machineValue As Integer
            Dim baudValue As Integer
            Try
                ' Parsing happens before anything is written, so bad input stops both the registry
                ' and database saves.
                portValue = Convert.ToInt32(cbo_PortNumber.Text.Substring(3))
                machineValue = Convert.ToInt32(cbo_MachineNumber.Text)
                baudValue = Convert.ToInt32(cbo_Baud.Text)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' SaveConfigK28 shows the only success message in this branch, before the database
            ' write runs.
            SaveConfigK28(portValue, machineValue, baudValue)
            Dim configTable As New DataTable
            Dim configFields As New Hashtable
            configTable = mypz.Find("", "", "")
            ' No stored row means insert; otherwise the existing row is updated with an empty
            ' condition. The box text is stored as typed, e.g. "COM3", not the parsed 3.
            If configTable.Rows.Count <= 0 Then
                configFields.Add("Serial_Number", Me.cbo_PortNumber.Text)
                configFields.Add("Machine_Number", Me.cbo_MachineNumber.Text)
                configFields.Add("Baud_Rate", Me.cbo_Baud.Text)
                mypz.Add(configFields)
            Else
                configFields.Add("Serial_Number", Me.cbo_PortNumber.Text)
                configFields.Add("Machine_Number", Me.cbo_MachineNumber.Text)
                configFields.Add("Baud_Rate", Me.cbo_Baud.Text)
                mypz.Update(configFields, "")
            End If
        Else
            ' USB mode skips the registry and writes no Baud_Rate, so an updated row keeps
            ' whatever baud value it already had.
            Dim configTable As New DataTable
            Dim configFields As New Hashtable
            configTable = mypz.Find("", "", "")
            If configTable.Rows.Count <= 0 Then
                configFields.Add("Serial_Number", Me.cbo_PortNumber.Text)
                configFields.Add("Machine_Number", Me.cbo_MachineNumber.Text)
                mypz.Add(configFields)
            Else
                configFields.Add("Serial_Number", Me.cbo_PortNumber.Text)
                configFields.Add("Machine_Number", Me.cbo_MachineNumber.Text)
                mypz.Update(configFields, "")
            End If
            MessageBox.Show("保存成功！")
        End If


    End Sub

    Private Sub btn_KQGZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KQGZ.Click
        ' Each of these buttons opens a new instance of its form modally, so this window waits
        ' until the dialog closes.
        Dim myfrm As New frmCheck
        myfrm.ShowDialog()
    End Sub

    Private Sub btn_XYGZWLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_XYGZWLR.Click
        Dim myfrm As New frmSetUserInfoToK28
        myfrm.ShowDialog()
    End Sub

    Private Sub btn_BCGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BCGL.Click
        Dim myfrm As New frmClassManger
        myfrm.ShowDialog()
    End Sub

    Private Sub btn_SDKQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SDKQ.Click
        MessageBox.Show("暂不支持此功能！")
    End Sub

    Private Sub frmMain_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim iValue As Integer = -1
        ' Runs on every show and hide. The state is queried through iValue, and the shared
        ' connection is disconnected only when the call succeeds and iValue comes back as 0.
        If (frmMain.frmMain1.CtrlBioComm.QueryState(iValue)) Then
            If (iValue = 0) Then
                frmMain.frmMain1.CtrlBioComm.Disconnect()
            End If
        End If
    End Sub

    Private Sub btn_KQTJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KQTJ.Click
        Dim myfrm As New frmCheckStatistics
        myfrm.ShowDialog()
    End Sub

    Private Sub btn_CXJL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CXJL.Click
        Dim myfrm As New frmCheckLog
        myfrm.ShowDialog()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim configTable As New DataTable
        Dim configFields As New Hashtable
        configTable = mypz.Find("", "", "")
        If configTable.Rows.Count > 0 Then
            ' Only the first row is read. In USB mode the baud box is disabled and its text kept,
            ' which matches the save path storing no baud rate for USB.
            If configTable.Rows(0)("Serial_Number") = "USB" Then
                Me.cbo_PortNumber.Text = configTable.Rows(0)("Serial_Number").ToString()
                Me.cbo_MachineNumber.Text = configTable.Rows(0)("Machine_Number").ToString()
                Me.cbo_Baud.Enabled = False
            Else
                Me.cbo_Baud.Enabled = True
                Me.cbo_PortNumber.Text = configTable.Rows(0)("Serial_Number").ToString()
                Me.cbo_MachineNumber.Text = configTable.Rows(0)("Machine_Number").ToString()
                Me.cbo_Baud.Text = configTable.Rows(0)("Baud_Rate").ToString()
            End If
        End If
    End Sub

    Private Sub cbo_PortNumber_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_PortNumber.SelectionChangeCommitted
        ' Late-bound access to the sender's selected item. This event fires only on user
        ' selection, so the baud box is toggled here and in ButtonX1 but not on load.
        If sender.selecteditem.ToString = "USB" Then
            Me.cbo_Baud.Enabled = False
        Else
            Me.cbo_Baud.Enabled = True
        End If
    End Sub

    Public Sub jieduanxuanxian()
        ' gongnenquanxian decides the whole form: both branches set the same ten buttons, all on
        ' or all off, and show or hide tishi to match.
        If gongnenquanxian("KAOQINGGUANLI") = True Then
            '如果有权限就开启读取权限
            Me.tishi.Visible = False
            Me.btn_Connection.Enabled = True
            Me.btn_Disconnection.Enabled = True
            Me.btn_SaveConfig.Enabled = True
            Me.btn_KQGZ.Enabled = True
            Me.btn_XYGZWLR.Enabled = True
            Me.btn_BCGL.Enabled = True
            Me.btn_CXJL.Enabled = True
            Me.btn_KQTJ.Enabled = True
            Me.btn_SDKQ.Enabled = True
            Me.ButtonX1.Enabled = True
        Else
            '如果没有权限提示用户升级，并关闭权限
            Me.tishi.Visible = True
            Me.btn_Connection.Enabled = False
            Me.btn_Disconnection.Enabled = False
            Me.btn_SaveConfig.Enabled = False
            Me.btn_KQGZ.Enabled = False
            Me.btn_XYGZWLR.Enabled = False
            Me.btn_BCGL.Enabled = False
            Me.btn_CXJL.Enabled = False
            Me.btn_KQTJ.Enabled = False
            Me.btn_SDKQ.Enabled = False
            Me.ButtonX1.Enabled = False
        End If
    End Sub
End Class
