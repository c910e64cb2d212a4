''' <summary>
''' Lets the user look up employees in the local SHOPPING_GUIDE table, list them, and then push
''' their number and name to an attendance terminal, delete them from it, or clear its log. The list
''' view is the shared state: the query fills it, and the upload and delete handlers read the number
''' from sub-item 1 and the name from sub-item 2. Every device handler follows the same order. It
''' reads port, machine number and baud from the ZKK28 registry key, and checks for a saved
''' configuration row through mypz. It then connects by COM or USB depending on that row's
''' Serial_Number, makes the device call on frmMain1.CtrlBioComm, and disconnects. The rest of the
''' class handles the borderless window: it fades in and out through the user32 AnimateWindow call
''' and is dragged by PictureBox1.
''' </summary>
Public Class frmSetUserInfoToK281

    ''' <summary>
    ''' Shared, so every instance of this form drives the device through the same frmMain object and
    ''' its CtrlBioComm control; a connection left open by one handler is seen by the next.
    ''' </summary>
    Public Shared frmMain1 As New frmMain
    ''' <summary>
    ''' Configuration source used only through Find("", "", ""); the device handlers treat an empty
    ''' result as "no connection settings saved" and read Serial_Number from the first row.
    ''' </summary>
    Dim mypz As New CallaFen.CallaFen(MK.OleConn, "check_configuration")
    '员工查询
    Private Sub btn_Query_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Query.Click
        Dim data As DataTable
        Dim sql As String = "select GUIDE_NO,GUIDE_NAME from SHOPPING_GUIDE"
        Try
            '员工编号取值(string)-即、考勤机里的员工编号
            If Not String.IsNullOrEmpty(txt_UserNO.Text.Trim) Then
                ' userNo is not used afterwards; the conversion only rejects non-numeric input.
                ' "12a" raises FormatException, and a value past Int32 such as "99999999999"
                ' raises OverflowException. Both land in the Catch, which clears the box and exits
                ' before any query runs.
                Dim userNo As Integer = Convert.ToInt32(txt_UserNO.Text.Trim())
            End If
        Catch ex As Exception
            MessageBox.Show("请确保输入的员工编号为数字型！")
            txt_UserNO.Clear()
            txt_UserNO.Focus()
            Exit Sub
        End Try
        ' The number is matched as trimmed text against GUIDE_NO, so " 5 " filters on '5', but
        ' '005' will not match a stored '5'.
        If Not String.IsNullOrEmpty(txt_UserNO.Text.Trim()) Then
            sql += " where GUIDE_NO='" + txt_UserNO.Text.Trim() + "'"
        End If
        If Not String.IsNullOrEmpty(txt_UserName.Text.Trim()) Then
            ' Picks the joining word based on whether a number filter was already added. Number 5
            ' with name Li gives "... where GUIDE_NO='5' and GUIDE_NAME='Li'"; name alone gives
            ' "... where GUIDE_NAME='Li'". Doubling single quotes turns O'Neil into O''Neil so the
            ' literal stays closed.
            If sql.IndexOf("where") < 0 Then
                sql += " where GUIDE_NAME='" + txt_UserName.Text.Trim().Replace("'", "''") + "'"
            Else
                sql += " and GUIDE_NAME='" + txt_UserName.Text.Trim().Replace("'", "''") + "'"
            End If
        End If
        data = AccessHandle.GetDataTable(sql)
        ' Only a Nothing result shows "not found". A table with zero rows takes the Else branch,
        ' which empties the list and reports 0 records.
        If data Is Nothing Then
            MessageBox.Show("未找到符合条件的记录！")
            Exit Sub
        Else
            lsv_UserInfo.Items.Clear()
            For i As Integer = 0 To data.Rows.Count - 1
                ' Column 0 is a 1-based row counter, not data. Sub-items 1 (GUIDE_NO) and 2
                ' (GUIDE_NAME) are read by position in every upload and delete handler, so
                ' changing their order here breaks those handlers.
                Dim lvi As New ListViewItem(CStr(i + 1))
                lvi.SubItems.Add(data.Rows(i).Item("GUIDE_NO").ToString())
                lvi.SubItems.Add(data.Rows(i).Item("GUIDE_NAME").ToString())
                lsv_UserInfo.Items.Add(lvi)
            Next
            lsv_UserInfo.Refresh()
            tsslab_Info.Text = "共找到" + data.Rows.Count.ToString + "条记录！"
            Exit Sub
        End If
    End Sub

    '上传单个员工基本信息
    Private Sub tsmi_UPUserInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_UPUserInfo.Click
        Dim baud As Integer
        Dim dt As New DataTable()
        Dim MachineNO As Integer
        Dim PortNo As Integer
        Try
            ' If the ZKK28 key is absent, PortNo, MachineNO and baud keep their default 0 and the
            ' handler goes on with those values. A missing value also converts to 0. Only a value
            ' that cannot convert to Int32 is caught, shown, and ends the handler.
            Dim key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If key IsNot Nothing Then
                PortNo = Convert.ToInt32(key.GetValue("portValue"))
                MachineNO = Convert.ToInt32(key.GetValue("machineValue"))
                baud = Convert.ToInt32(key.GetValue("baudValue"))
                key.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        ' Acts on the first selected row only, even when several are selected.
        If lsv_UserInfo.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            Dim StrUid As String = lsv_UserInfo.SelectedItems(0).SubItems(1).Text
            Dim StrUName As String = lsv_UserInfo.SelectedItems(0).SubItems(2).Text

            ' The configuration row is required before any device work. An empty result falls to
            ' the message at the end of this method.
            dt = mypz.Find("", "", "")
            If (dt.Rows.Count > 0) Then
                ' "USB" selects Connect_USB with just the machine number; any other value uses
                ' Connect_Com with port, machine number and baud from the registry.
                If (dt.Rows(0).Item("Serial_Number") <> "USB") Then
                    ' Drops any connection still held by the shared control, so the Connect call
                    ' below starts from a closed state.
                    frmMain1.CtrlBioComm.Disconnect()
                    If (frmMain1.CtrlBioComm.Connect_Com(PortNo, MachineNO, baud)) Then
                        ' The Boolean result picks the success or failure message. Disconnect runs
                        ' in both branches, but not when the connect itself failed.
                        If (frmMain1.CtrlBioComm.SSR_SetUserInfo(MachineNO, StrUid, StrUName, Nothing, 0, True)) Then
                            MessageBox.Show("上传" & StrUName & "数据成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            frmMain1.CtrlBioComm.Disconnect()
                        Else
                            MessageBox.Show("上传" & StrUName & "数据失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            frmMain1.CtrlBioComm.Disconnect()
                        End If
                    Else
                        MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Else 'USB
                    frmMain1.CtrlBioComm.Disconnect()
                    If (frmMain1.CtrlBioComm.Connect_USB(MachineNO)) Then
                        If (frmMain1.CtrlBioComm.SSR_SetUserInfo(MachineNO, StrUid, StrUName, Nothing, 0, True)) Then
                            MessageBox.Show("上传" & StrUName & "数据成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            frmMain1.CtrlBioComm.Disconnect()
                        Else
                            MessageBox.Show("上传" & StrUName & "数据失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            frmMain1.CtrlBioComm.Disconnect()
                        End If
                    Else
                        MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If


                End If
            Else
                ' Only this handler reports a missing configuration. Upload-all, both delete
                ' handlers and clear-all silently do nothing when Find returns no rows.
                MessageBox.Show("请先在'考勤管理'中保存连接配置！")
                Exit Sub
            End If

        End If
    End Sub


    '将所有员工基本信息上传至考勤机
    Private Sub tsmi_UpAllUserInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_UpAllUserInfo.Click
        Dim baud As Integer
        Dim dt As DataTable
        ' Counts failed uploads, so successes can be derived from the loop position.
        Dim index As Integer = 0
        dt = New DataTable()
        Dim MachineNO As Integer
        Dim PortNo As Integer
        Try
            Dim key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If key IsNot Nothing Then
                PortNo = Convert.ToInt32(key.GetValue("portValue"))
                MachineNO = Convert.ToInt32(key.GetValue("machineValue"))
                baud = Convert.ToInt32(key.GetValue("baudValue"))
                key.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        dt = mypz.Find("", "", "")
        If (dt.Rows.Count > 0) Then
            If (dt.Rows(0).Item("Serial_Number") <> "USB") Then

                frmMain1.CtrlBioComm.Disconnect()
                If (frmMain1.CtrlBioComm.Connect_Com(PortNo, MachineNO, baud)) Then
                    ' Walks every list row, not just the selected ones. With an empty list the
                    ' device is connected and then disconnected with no upload.
                    For i As Integer = 0 To lsv_UserInfo.Items.Count - 1
                        Dim StrUid As String = lsv_UserInfo.Items(i).SubItems(1).Text
                        Dim StrUName As String = lsv_UserInfo.Items(i).SubItems(2).Text
                        If (frmMain1.CtrlBioComm.SSR_SetUserInfo(MachineNO, StrUid, StrUName, Nothing, 0, True)) Then
                            ' Successes so far = items tried minus failures. With five rows where
                            ' the second fails, the fourth row (i = 3, index = 1) shows 3.
                            tsslab_Info.Text = "已成功上传：" & (i + 1 - index).ToString() + "条数据!"
                            ' The loop runs on the UI thread, so the status strip is repainted
                            ' explicitly to show progress during the loop.
                            StatusStrip1.Refresh()
                        Else
                            ' Shows the failure count including the current one, before index is
                            ' incremented.
                            tsslab_Info2.Text = "上传失败：" & (index + 1).ToString() + "条数据!"
                            index += 1
                        End If
                        ' Short pause between consecutive device calls.
                        Threading.Thread.Sleep(10)
                    Next
                    frmMain1.CtrlBioComm.Disconnect()
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                frmMain1.CtrlBioComm.Disconnect()
                If (frmMain1.CtrlBioComm.Connect_USB(MachineNO)) Then
                    ' Same loop as the COM branch above, over a USB connection.
                    For i As Integer = 0 To lsv_UserInfo.Items.Count - 1
                        Dim StrUid As String = lsv_UserInfo.Items(i).SubItems(1).Text
                        Dim StrUName As String = lsv_UserInfo.Items(i).SubItems(2).Text
                        If (frmMain1.CtrlBioComm.SSR_SetUserInfo(MachineNO, StrUid, StrUName, Nothing, 0, True)) Then
                            tsslab_Info.Text = "已成功上传：" & (i + 1 - index).ToString() + "条数据!"
                            StatusStrip1.Refresh()
                        Else
                            tsslab_Info2.Text = "上传失败：" & (index + 1).ToString() + "条数据!"
                            index += 1
                        End If
                        Threading.Thread.Sleep(10)
                    Next
                    frmMain1.CtrlBioComm.Disconnect()
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    '将列表中选中员工基本信息从考勤机中删除
    Private Sub tsml_delUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsml_delUser.Click
        Dim baud As Integer
        Dim dt As New DataTable()
        Dim MachineNO As Integer
        Dim PortNo As Integer
        Try
            Dim key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If key IsNot Nothing Then
                PortNo = Convert.ToInt32(key.GetValue("portValue"))
                MachineNO = Convert.ToInt32(key.GetValue("machineValue"))
                baud = Convert.ToInt32(key.GetValue("baudValue"))
                key.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' Only the first selected row is deleted from the device.
        If lsv_UserInfo.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            Dim StrUid As String = lsv_UserInfo.SelectedItems(0).SubItems(1).Text
            Dim StrUName As String = lsv_UserInfo.SelectedItems(0).SubItems(2).Text


            dt = mypz.Find("", "", "")
            ' With no configuration row nothing happens and no message is shown.
            If (dt.Rows.Count > 0) Then
                If (dt.Rows(0).Item("Serial_Number") <> "USB") Then
                    frmMain1.CtrlBioComm.Disconnect()
                    If (frmMain1.CtrlBioComm.Connect_Com(PortNo, MachineNO, baud)) Then

                        If (frmMain1.CtrlBioComm.SSR_DeleteEnrollDataExt(MachineNO, StrUid, 12)) Then
                            MessageBox.Show("删除" & StrUName & "数据成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' The row leaves the list only after the device confirms the deletion;
                            ' on failure it stays so it can be retried.
                            lsv_UserInfo.SelectedItems(0).Remove()
                            frmMain1.CtrlBioComm.Disconnect()
                        Else
                            MessageBox.Show("删除" & StrUName & "数据失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            frmMain1.CtrlBioComm.Disconnect()
                        End If
                    Else
                        MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    frmMain1.CtrlBioComm.Disconnect()
                    ' USB counterpart of the COM branch above, with the same remove-on-success
                    ' rule.
                    If (frmMain1.CtrlBioComm.Connect_USB(MachineNO)) Then

                        If (frmMain1.CtrlBioComm.SSR_DeleteEnrollDataExt(MachineNO, StrUid, 12)) Then
                            MessageBox.Show("删除" & StrUName & "数据成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            lsv_UserInfo.SelectedItems(0).Remove()
                            frmMain1.CtrlBioComm.Disconnect()
                        Else
                            MessageBox.Show("删除" & StrUName & "数据失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            frmMain1.CtrlBioComm.Disconnect()
                        End If
                    Else
                        MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
            End If

        End If
    End Sub

    '将所有员工信息全部从考勤机中删除
    Private Sub tsml_delAllUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsml_delAllUser.Click
        Dim baud As Integer
        ' Counts failed deletions for the second status label.
        Dim index As Integer = 0
        Dim dt As New DataTable()
        Dim MachineNO As Integer
        Dim PortNo As Integer
        Try
            Dim key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If key IsNot Nothing Then
                PortNo = Convert.ToInt32(key.GetValue("portValue"))
                MachineNO = Convert.ToInt32(key.GetValue("machineValue"))
                baud = Convert.ToInt32(key.GetValue("baudValue"))
                key.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        dt = mypz.Find("", "", "")
        If dt.Rows.Count > 0 Then
            If (dt.Rows(0).Item("Serial_Number") <> "USB") Then
                frmMain1.CtrlBioComm.Disconnect()
                If (frmMain1.CtrlBioComm.Connect_Com(PortNo, MachineNO, baud)) Then
                    ' The count is captured before the loop because successful deletions shrink
                    ' the list while it is being walked.
                    Dim len As Integer = lsv_UserInfo.Items.Count
                    ' j is the list position of the row being processed. It only advances past
                    ' rows that failed, because a removed row lets the next one slide into
                    ' position j.
                    Dim j As Integer = 0
                    Dim InI As Integer = 0
                    ' Runs once per original row. With rows A, B, C: A fails (j becomes 1), B
                    ' succeeds and is removed, so C moves to index 1 and is handled next at the
                    ' same j.
                    For i As Integer = 0 To len - 1
                        Dim StrUid As String = lsv_UserInfo.Items(j).SubItems(1).Text
                        Dim StrUName As String = lsv_UserInfo.Items(j).SubItems(2).Text
                        If (frmMain1.CtrlBioComm.SSR_DeleteEnrollDataExt(MachineNO, StrUid, 12)) Then
                            ' InI counts successful deletions; the label shows the total including
                            ' this one.
                            tsslab_Info.Text = "已成功删除：" & (InI + 1).ToString() + "条数据!"
                            ' Removing at j, not at i, keeps the index valid as the list shrinks.
                            lsv_UserInfo.Items(j).Remove()
                            StatusStrip1.Refresh()
                            InI += 1
                        Else
                            tsslab_Info2.Text = "删除失败：" & (index + 1).ToString() + "条数据!"
                            index += 1
                            j += 1
                        End If
                        Threading.Thread.Sleep(10)
                    Next
                    frmMain1.CtrlBioComm.Disconnect()
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                frmMain1.CtrlBioComm.Disconnect()
                If (frmMain1.CtrlBioComm.Connect_USB(MachineNO)) Then
                    ' USB counterpart of the COM loop above, with the same j/len handling.
                    Dim len As Integer = lsv_UserInfo.Items.Count
                    Dim j As Integer = 0
                    Dim InI As Integer = 0
                    For i As Integer = 0 To len - 1
                        Dim StrUid As String = lsv_UserInfo.Items(j).SubItems(1).Text
                        Dim StrUName As String = lsv_UserInfo.Items(j).SubItems(2).Text
                        If (frmMain1.CtrlBioComm.SSR_DeleteEnrollDataExt(MachineNO, StrUid, 12)) Then
                            tsslab_Info.Text = "已成功删除：" & (InI + 1).ToString() + "条数据!"
                            lsv_UserInfo.Items(j).Remove()
                            StatusStrip1.Refresh()
                            InI += 1
                        Else
                            tsslab_Info2.Text = "删除失败：" & (index + 1).ToString() + "条数据!"
                            index += 1
                            j += 1
                        End If
                        Threading.Thread.Sleep(10)
                    Next
                    frmMain1.CtrlBioComm.Disconnect()
                Else
                    MessageBox.Show("无法联机！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    '清除所有数据
    Private Sub tsslClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsslClearAll.Click
        Dim baud As Integer
        Dim dt As DataTable
        Dim MachineNO As Integer
        Dim PortNo As Integer
        ' Asks for confirmation before anything else; Cancel exits before the registry or device
        ' is touched.
        If MessageBox.Show("确定要清空考勤记录吗？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
            dt = New DataTable()
            Try
                Dim key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
                If key IsNot Nothing Then
                    PortNo = Convert.ToInt32(key.GetValue("portValue"))
                    MachineNO = Convert.ToInt32(key.GetValue("machineValue"))
                    baud = Convert.ToInt32(key.GetValue("baudValue"))
                    key.Close()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            dt = mypz.Find("", "", "")
            If dt.Rows.Count > 0 Then
                If (dt.Rows(0).Item("Serial_Number") <> "USB") Then
                    frmMain1.CtrlBioComm.Disconnect()
                    If (frmMain1.CtrlBioComm.Connect_Com(PortNo, MachineNO, baud)) Then
                        ' Clears the terminal's attendance log only. The list view and the local
                        ' database are left unchanged.
                        If frmMain1.CtrlBioComm.ClearGLog(MachineNO) Then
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
                    ' USB counterpart of the COM branch above.
                    If (frmMain1.CtrlBioComm.Connect_USB(MachineNO)) Then
                        If frmMain1.CtrlBioComm.ClearGLog(MachineNO) Then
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
        Else
            Exit Sub
        End If
    End Sub

    Private Sub frmSetUserInfoToK281_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms. AW_ACTIVATE + AW_BLEND equals &HA0000; adding distinct
        ' bit flags gives the same value as Or.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        '窗体重绘
        Me.UpdateStyles()

    End Sub


#Region "窗体图标"
    ''' <summary>
    ''' Both close icons fade the window out over 100 ms with AW_HIDE before closing it.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND + AW_HIDE)
        Me.Close()
    End Sub

    Private oOriginalRegion As System.Drawing.Region = Nothing
    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp on PictureBox1; MouseMove moves the form only while
    ''' it is True.
    ''' </summary>
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' Cursor position inside PictureBox1 at the moment of the click, kept so the form moves by the
    ''' same offset as the cursor.
    ''' </summary>
    Private oPointClicked As Point

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim aPoint As Point
            ' The event's PictureBox1 coordinates are converted with the form's PointToScreen,
            ' then shifted back by the click point plus caption and border height. A click at (10,
            ' 5) with caption 23 and border 1 gives an offset of (-10, -29).
            aPoint = Me.PointToScreen(New Point(e.X, e.Y))
            aPoint.Offset(-oPointClicked.X, -(oPointClicked.Y + _
                System.Windows.Forms.SystemInformation.CaptionHeight + _
                System.Windows.Forms.SystemInformation.BorderSize.Height))
            Me.Location = aPoint
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Starts a drag; oPointClicked is saved in the same step so MouseMove never uses a stale
        ' offset.
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 acts as a hover image over the close icon: pointing at PictureBox4 shows it,
        ' and leaving PictureBox5 hides it again.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

    ''' <summary>
    ''' Bit flags for AnimateWindow's dwFlags; each uses a separate bit, so they can be combined by
    ''' addition.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Int32 = &H1
    Private Const AW_HOR_NEGATIVE As Int32 = &H2
    Private Const AW_VER_POSITIVE As Int32 = &H4
    Private Const AW_VER_NEGATIVE As Int32 = &H8
    Private Const AW_CENTER As Int32 = &H10
    Private Const AW_HIDE As Int32 = &H10000
    Private Const AW_ACTIVATE As Int32 = &H20000
    Private Const AW_SLIDE As Int32 = &H40000
    Private Const AW_BLEND As Int32 = &H80000

    ''' <summary>
    ''' Declare Auto binds to AnimateWindow in user32; dwTime is in milliseconds. The Boolean it
    ''' returns is ignored by every caller here.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Int32, ByVal dwFlags As Int32) As Boolean

#End Region


End Class
