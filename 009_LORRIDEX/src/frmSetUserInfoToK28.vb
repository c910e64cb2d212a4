' Lists staff from the SHOPPING_GUIDE table and, for the rows shown, sends them to or deletes them
' from a device reached through frmMain1.CtrlBioComm; it can also clear that device's log. The
' query button fills lsv_UserInfo, and every device handler reads the list's rows back, taking the
' guide number from column 1 and the name from column 2. Each device handler reads port, machine
' and baud numbers from the ZKK28 registry key, then uses row 0 of mypz.Find to choose a serial or
' a USB connection. A handler disconnects before connecting and again after a successful connect,
' so no connection stays open between clicks.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports CallaFen
Public Class frmSetUserInfoToK28
    ''' <summary>
    ''' Shared, so one new frmMain, distinct from any frmMain created elsewhere, supplies
    ''' CtrlBioComm to every copy of this form.
    ''' </summary>
    Public Shared frmMain1 As New frmMain
    ''' <summary>
    ''' Only the table from Find("", "", "") is used, and only the Serial_Number column of its first
    ''' row: the value USB selects Connect_USB, and any other value selects Connect_Com.
    ''' </summary>
    Dim mypz As New CallaFen.CallaFen(MK.OleConn, "check_configuration")
   
    ''' <summary>
    ''' Builds a SELECT from the optional number and name boxes and replaces the list with the
    ''' matching rows.
    ''' </summary>
    Private Sub btn_Query_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Query.Click
        Dim dt As DataTable
        Dim sql As String = "select GUIDE_NO,GUIDE_NAME from SHOPPING_GUIDE"
        Try
            ' The number is parsed only to check that it is an Int32, and the result is discarded.
            ' Text such as "12a" throws, so the box is cleared and focused and no query runs.
            If Not String.IsNullOrEmpty(txt_UserNO.Text.Trim) Then
                Dim temp As Integer = Convert.ToInt32(txt_UserNO.Text.Trim)
            End If
        Catch ex As Exception
            MessageBox.Show("请确保输入的员工编号为数字型！")
            txt_UserNO.Clear()
            txt_UserNO.Focus()
            Exit Sub
        End Try

        ' Only text that parsed as an Int32 reaches this line, so it is placed between quotes
        ' unchanged.
        If Not String.IsNullOrEmpty(txt_UserNO.Text.Trim) Then
            sql += " where GUIDE_NO='" + txt_UserNO.Text.Trim + "'"
        End If

        If Not String.IsNullOrEmpty(txt_UserName.Text.Trim) Then
            ' Chooses the joining word based on whether the number filter was added. With both
            ' boxes filled, the query ends in "where GUIDE_NO='5' and GUIDE_NAME='...'".
            If sql.IndexOf("where") < 0 Then
                ' Single quotes are doubled, so a name such as O'Neil becomes 'O''Neil' inside the
                ' literal.
                sql += " where GUIDE_NAME='" + txt_UserName.Text.Trim.Replace("'", "''") + "'"
            Else
                sql += " and GUIDE_NAME='" + txt_UserName.Text.Trim.Replace("'", "''") + "'"
            End If
        End If

        dt = AccessHandle.GetDataTable(sql)
        ' When no table comes back, the previous list contents and status text stay as they were.
        If dt Is Nothing Then
            MessageBox.Show("未找到符合条件的记录！")
        Else
            lsv_UserInfo.Items.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                ' Column 0 is a 1-based row counter, so the guide number and name land in
                ' SubItems(1) and SubItems(2), the indexes every device handler reads.
                Dim lsvItem As New ListViewItem(CStr(i + 1))
                lsvItem.SubItems.Add(dt.Rows(i).Item("GUIDE_NO").ToString)
                lsvItem.SubItems.Add(dt.Rows(i).Item("GUIDE_NAME").ToString)
                lsv_UserInfo.Items.Add(lsvItem)
            Next
            lsv_UserInfo.Refresh()
            ' An empty table still reaches this branch: the list is cleared and the status reads 0
            ' records.
            tsslab_Info.Text = "共找到" + dt.Rows.Count.ToString() + "条记录！"
        End If
       
    End Sub

    ''' <summary>
    ''' Uploads only the first selected row to the device and reports the result in a message box.
    ''' </summary>
    Private Sub tsmi_UPUserInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_UPUserInfo.Click
        Dim portValue, machineValue, baudValue As Integer
        Dim UserNO, UserName As String
        Dim dt As New DataTable

        Try
            Dim key As Microsoft.Win32.RegistryKey
            ' If the key is absent, all three values stay 0 and the code carries on with them. If
            ' a stored value does not convert to Int32, the exception is shown and the handler
            ' stops.
            key = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If Not key Is Nothing Then
                portValue = Convert.ToInt32(key.GetValue("portValue"))
                machineValue = Convert.ToInt32(key.GetValue("machineValue"))
                baudValue = Convert.ToInt32(key.GetValue("baudValue"))
                key.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        ' This check follows the registry read, so a bad registry value is reported even when
        ' nothing is selected.
        If lsv_UserInfo.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        UserNO = lsv_UserInfo.SelectedItems(0).SubItems(1).Text
        UserName = lsv_UserInfo.SelectedItems(0).SubItems(2).Text

        dt = mypz.Find("", "", "")
        If dt.Rows.Count > 0 Then
            If dt.Rows(0).Item("Serial_Number") <> "USB" Then
                frmMain1.CtrlBioComm.Disconnect()
                ' Port, machine and baud come from the registry, while the choice of serial versus
                ' USB comes from the configuration row.
                If frmMain1.CtrlBioComm.Connect_Com(portValue, machineValue, baudValue) Then '初始化连接串口
                    ' The same argument list is used in the USB branch and by the bulk upload, and
                    ' the boolean result alone decides which message is shown.
                    If frmMain1.CtrlBioComm.SSR_SetUserInfo(machineValue, UserNO, UserName, Nothing, 0, True) Then
                        MessageBox.Show("上传" + UserName + "数据成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        frmMain1.CtrlBioComm.Disconnect()
                    Else
                        MessageBox.Show("上传" + UserName + "数据失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        frmMain1.CtrlBioComm.Disconnect()
                    End If
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                frmMain1.CtrlBioComm.Disconnect()
                If frmMain1.CtrlBioComm.Connect_USB(machineValue) Then ''初始化连接USB
                    If frmMain1.CtrlBioComm.SSR_SetUserInfo(machineValue, UserNO, UserName, Nothing, 0, True) Then
                        MessageBox.Show("上传" + UserName + "数据成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        frmMain1.CtrlBioComm.Disconnect()
                    Else
                        MessageBox.Show("上传" + UserName + "数据失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        frmMain1.CtrlBioComm.Disconnect()
                    End If
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            ' Only this handler tells the user to save a configuration first. The other device
            ' handlers do nothing when Find returns no rows.
            MessageBox.Show("请先在'考勤管理'中保存连接配置！")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Uploads every row in the list over a single connection, whatever is selected, and shows
    ''' running counts in the status strip.
    ''' </summary>
    Private Sub tsmi_UpAllUserInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_UpAllUserInfo.Click
        Dim portValue, machineValue, baudValue As Integer
        Dim i As Integer = 0
        Dim dt As New DataTable
        Dim UserNO, UserName As String

        Try
            Dim key As Microsoft.Win32.RegistryKey
            key = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If Not key Is Nothing Then
                portValue = Convert.ToInt32(key.GetValue("portValue"))
                machineValue = Convert.ToInt32(key.GetValue("machineValue"))
                baudValue = Convert.ToInt32(key.GetValue("baudValue"))
                key.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        dt = mypz.Find("", "", "")
        If dt.Rows.Count > 0 Then
            If dt.Rows(0).Item("Serial_Number") <> "USB" Then
                frmMain1.CtrlBioComm.Disconnect()
                If frmMain1.CtrlBioComm.Connect_Com(portValue, machineValue, baudValue) Then '初始化连接串口
                    ' The connection stays open for the whole loop and is closed once after it.
                    For j As Integer = 0 To lsv_UserInfo.Items.Count - 1
                        UserNO = lsv_UserInfo.Items.Item(j).SubItems(1).Text
                        UserName = lsv_UserInfo.Items.Item(j).SubItems(2).Text
                        If frmMain1.CtrlBioComm.SSR_SetUserInfo(machineValue, UserNO, UserName, Nothing, 0, True) Then
                            ' This shows the number of successful uploads, the position reached
                            ' minus the failures so far.
                            tsslab_Info.Text = "已成功上传：" + (j + 1 - i).ToString() + "条数据!"
                            StatusStrip1.Refresh()

                        Else
                            tsslab_Info2.Text = "上传失败：" + (i + 1).ToString() + "条数据!"
                            ' i counts failures. For example, with three rows where the second
                            ' fails, the success label shows 1, the failure label shows 1, and the
                            ' success label then shows 3 - 1 = 2.
                            i += 1
                        End If
                        ' The handler runs on the UI thread, so the status strip is repainted with
                        ' Refresh. Each row adds a 10 ms pause, for example about one second for
                        ' 100 rows.
                        System.Threading.Thread.Sleep(10)
                    Next
                    frmMain1.CtrlBioComm.Disconnect()
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Else
                frmMain1.CtrlBioComm.Disconnect()
                If frmMain1.CtrlBioComm.Connect_USB(machineValue) Then
                    For j As Integer = 0 To lsv_UserInfo.Items.Count - 1
                        UserNO = lsv_UserInfo.Items.Item(j).SubItems(1).Text
                        UserName = lsv_UserInfo.Items.Item(j).SubItems(2).Text
                        If frmMain1.CtrlBioComm.SSR_SetUserInfo(machineValue, UserNO, UserName, Nothing, 0, True) Then
                            tsslab_Info.Text = "已成功上传：" + (j + 1 - i).ToString() + "条数据!"
                            StatusStrip1.Refresh()
                        Else
                            tsslab_Info2.Text = "上传失败：" + (i + 1).ToString() + "条数据!"
                            i += 1
                        End If
                        System.Threading.Thread.Sleep(10)
                    Next
                    frmMain1.CtrlBioComm.Disconnect()
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Deletes the first selected row's enrolment on the device and removes that row from the list
    ''' only when the call succeeds.
    ''' </summary>
    Private Sub tsml_delUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsml_delUser.Click
        Dim portValue, machineValue, baudValue As Integer
        Dim UserNO, UserName As String
        Dim dt As New DataTable

        Try
            Dim key As Microsoft.Win32.RegistryKey
            key = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If Not key Is Nothing Then
                portValue = Convert.ToInt32(key.GetValue("portValue"))
                machineValue = Convert.ToInt32(key.GetValue("machineValue"))
                baudValue = Convert.ToInt32(key.GetValue("baudValue"))
                key.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        If lsv_UserInfo.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        UserNO = lsv_UserInfo.SelectedItems(0).SubItems(1).Text
        UserName = lsv_UserInfo.SelectedItems(0).SubItems(2).Text
        dt = mypz.Find("", "", "")
        If dt.Rows.Count > 0 Then
            If dt.Rows(0).Item("Serial_Number") <> "USB" Then
                frmMain1.CtrlBioComm.Disconnect()
                If frmMain1.CtrlBioComm.Connect_Com(portValue, machineValue, baudValue) Then
                    ' The third argument is passed as 12 here and in the bulk delete.
                    If frmMain1.CtrlBioComm.SSR_DeleteEnrollDataExt(machineValue, UserNO, 12) Then
                        MessageBox.Show("删除" + UserName + "数据成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Removal follows success, so a failed delete leaves the row listed for
                        ' another try.
                        lsv_UserInfo.SelectedItems(0).Remove()
                        frmMain1.CtrlBioComm.Disconnect()
                    Else
                        MessageBox.Show("删除" + UserName + "数据失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        frmMain1.CtrlBioComm.Disconnect()
                    End If
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                frmMain1.CtrlBioComm.Disconnect()
                If frmMain1.CtrlBioComm.Connect_USB(machineValue) Then
                    If frmMain1.CtrlBioComm.SSR_DeleteEnrollDataExt(machineValue, UserNO, 12) Then
                        MessageBox.Show("删除" + UserName + "数据成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        lsv_UserInfo.SelectedItems(0).Remove()
                        frmMain1.CtrlBioComm.Disconnect()
                    Else
                        MessageBox.Show("删除" + UserName + "数据失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        frmMain1.CtrlBioComm.Disconnect()
                    End If
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes every listed row on the device, removing each success from the list and leaving
    ''' failures in place.
    ''' </summary>
    Private Sub tsml_delAllUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsml_delAllUser.Click
        Dim portValue, machineValue, baudValue As Integer
        Dim UserNO, UserName As String
        Dim i As Integer = 0
        Dim dt As New DataTable
        Try
            Dim key As Microsoft.Win32.RegistryKey
            key = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If Not key Is Nothing Then
                portValue = Convert.ToInt32(key.GetValue("portValue"))
                machineValue = Convert.ToInt32(key.GetValue("machineValue"))
                baudValue = Convert.ToInt32(key.GetValue("baudValue"))
                key.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' Only the first configuration row is used.
        dt = mypz.Find("", "", "")
        If dt.Rows.Count > 0 Then
            If dt.Rows(0).Item("Serial_Number") <> "USB" Then
                frmMain1.CtrlBioComm.Disconnect()
                If frmMain1.CtrlBioComm.Connect_Com(portValue, machineValue, baudValue) Then
                    ' The count is captured before the loop because successful deletes shrink
                    ' Items while the loop still has to make iCnt attempts.
                    Dim iCnt As Integer = lsv_UserInfo.Items.Count
                    Dim itemIndex As Integer = 0
                    Dim iOK As Integer = 0
                    For j As Integer = 0 To iCnt - 1
                        ' itemIndex, not j, picks the row: after a removal the next row moves into
                        ' the same index.
                        UserNO = lsv_UserInfo.Items.Item(itemIndex).SubItems(1).Text
                        UserName = lsv_UserInfo.Items.Item(itemIndex).SubItems(2).Text
                        If frmMain1.CtrlBioComm.SSR_DeleteEnrollDataExt(machineValue, UserNO, 12) Then
                            tsslab_Info.Text = "已成功删除：" + (iOK + 1).ToString() + "条数据!"
                            lsv_UserInfo.Items.Item(itemIndex).Remove()
                            StatusStrip1.Refresh()
                            iOK += 1
                        Else
                            tsslab_Info2.Text = "删除失败：" + (i + 1).ToString() + "条数据!"
                            i += 1
                            ' The index moves forward only past a failed row. For rows A, B and C
                            ' where B fails: A is deleted and B moves to index 0; B fails, so the
                            ' index becomes 1, which now holds C; C is deleted, and B is the only
                            ' row left.
                            itemIndex += 1
                        End If
                        System.Threading.Thread.Sleep(10)
                    Next
                    frmMain1.CtrlBioComm.Disconnect()
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                frmMain1.CtrlBioComm.Disconnect()
                If frmMain1.CtrlBioComm.Connect_USB(machineValue) Then
                    ' The USB branch repeats the serial loop's index and counter handling.
                    Dim iCnt As Integer = lsv_UserInfo.Items.Count
                    Dim itemIndex As Integer = 0
                    Dim iOK As Integer = 0
                    For j As Integer = 0 To iCnt - 1
                        UserNO = lsv_UserInfo.Items.Item(itemIndex).SubItems(1).Text
                        UserName = lsv_UserInfo.Items.Item(itemIndex).SubItems(2).Text
                        If frmMain1.CtrlBioComm.SSR_DeleteEnrollDataExt(machineValue, UserNO, 12) Then
                            tsslab_Info.Text = "已成功删除：" + (iOK + 1).ToString() + "条数据!"
                            lsv_UserInfo.Items.Item(itemIndex).Remove()
                            StatusStrip1.Refresh()
                            iOK += 1
                        Else
                            tsslab_Info2.Text = "删除失败：" + (i + 1).ToString() + "条数据!"
                            i += 1
                            itemIndex += 1
                        End If
                        System.Threading.Thread.Sleep(10)
                    Next
                    frmMain1.CtrlBioComm.Disconnect()
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Clears the device's log after an OK/Cancel confirmation, using the same configuration and
    ''' registry lookup as the other handlers.
    ''' </summary>
    Private Sub tsslClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsslClearAll.Click
        Dim portValue, machineValue, baudValue As Integer
        Dim dt As DataTable
        ' Cancel skips every step, including the configuration read.
        If MessageBox.Show("确定要清空考勤记录吗？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.OK Then
            ' The configuration is fetched before the registry read here, the reverse of the other
            ' handlers. A registry failure still exits before any connection is made.
            dt = mypz.Find("", "", "")
            Try
                Dim key As Microsoft.Win32.RegistryKey
                key = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
                If Not key Is Nothing Then
                    portValue = Convert.ToInt32(key.GetValue("portValue"))
                    machineValue = Convert.ToInt32(key.GetValue("machineValue"))
                    baudValue = Convert.ToInt32(key.GetValue("baudValue"))
                    key.Close()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' dt holds the saved connection configuration; with no rows nothing is sent.
            If dt.Rows.Count > 0 Then
                ' The same USB-versus-serial choice applies, and Disconnect runs after the clear
                ' whether the clear succeeded or failed.
                If dt.Rows(0).Item("Serial_Number") <> "USB" Then
                    frmMain1.CtrlBioComm.Disconnect()
                    If frmMain1.CtrlBioComm.Connect_Com(portValue, machineValue, baudValue) Then
                        ' This clears the attendance log on the clock.
                        If frmMain1.CtrlBioComm.ClearGLog(machineValue) Then
                            MessageBox.Show("删除记录成功！")
                        Else
                            MessageBox.Show("删除记录失败！")
                        End If
                        frmMain1.CtrlBioComm.Disconnect()
                    Else
                        MessageBox.Show("联机失败！")
                    End If
                Else
                    frmMain1.CtrlBioComm.Disconnect()
                    If frmMain1.CtrlBioComm.Connect_USB(machineValue) Then
                        If frmMain1.CtrlBioComm.ClearGLog(machineValue) Then
                            MessageBox.Show("删除记录成功！")
                        Else
                            MessageBox.Show("删除记录失败！")
                        End If
                        frmMain1.CtrlBioComm.Disconnect()
                    Else
                        MessageBox.Show("联机失败！")
                    End If
                End If
            End If
            ' Both branches end the handler here.
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub
    
End Class
