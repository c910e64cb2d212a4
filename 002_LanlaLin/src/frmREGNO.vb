' Gates the program on a registration code checked against a USB key: a code is accepted only when
' its characters 25 through 48 equal the key's serial number. Registering stores the typed code in
' SYS_INFO, while retrying re-reads the stored code and checks it against the key again. Either
' success hides the form; cancelling or closing kills any CRMUpdate process and ends the
' application.
Imports LORRIDEX

Public Class frmREGNO
    Dim bb As New USBKey.USBKey("YOUR_USBKEY_PASSWORD")

    Private Sub btn_REG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_REG.Click

        If String.IsNullOrEmpty(txt_REGNO.Text.Trim()) Then
            MessageBox.Show("注册码不能为空！")
            txt_REGNO.Focus()
            Exit Sub
        End If

        ' Mid is 1-based, so a 48-character code contributes its last 24 characters, and a code
        ' shorter than 25 characters yields an empty slice.
        If bb.getSn().ToString() = Mid(txt_REGNO.Text.Trim(), 25, 24).ToString() Then
            ' Doubling quotes keeps the code a single SQL literal; without a WHERE clause every
            ' SYS_INFO row receives it.
            Dim str As String = "update SYS_INFO set Reg_No='" & Replace(txt_REGNO.Text.Trim(), "'", "''") & "'"

            If LORRIDEX.AccessHandle.ExeTSql(str, Nothing) Then
                MessageBox.Show("恭喜您，已注册成功!")
                Me.Hide()
                Exit Sub
            End If
        Else
            MessageBox.Show("注册码不正确，请重新输入！")
        End If

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim datapro As Process() = Process.GetProcesses()

        For Each ps As Process In datapro
            If ps.ProcessName = "CRMUpdate" Then
                ps.Kill()
            End If
        Next ps
        Application.Exit()
    End Sub

    Private Sub frmREGNO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim datapro As Process() = Process.GetProcesses()

        For Each ps As Process In datapro
            If ps.ProcessName = "CRMUpdate" Then
                ps.Kill()
            End If
        Next ps
        Application.Exit()
    End Sub

    Private Sub chongshi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chongshi_1.Click
        Dim aa As New CallaFen.CallaFen(OleConn, "Sys_Info")

        Dim dt As DataTable = aa.Find("", "", "")
        ' Only the first row is read, so an empty table throws here.
        snab = dt.Rows(0).Item("Reg_No").ToString()
        If bb.getSn().ToString() = Mid(snab.Trim(), 25, 24).ToString() Then
            Me.Hide()
        Else
            MsgBox("    未找到加密狗或注册码不正确，请检查后再重试！    ", MsgBoxStyle.Information, "错误")
            txt_REGNO.Focus()
        End If
        aa = Nothing
    End Sub

    Private Sub frmREGNO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_REGNO.Text = ""
    End Sub
End Class
