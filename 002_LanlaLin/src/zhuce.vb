' Registration form: a trimmed code of exactly 48 characters is saved as Reg_No through the
' Sys_Info accessor, then the form closes. Any close kills named processes and ends the
' application.
Imports System.IO
Public Class zhuce
    Dim myab As New CallaFen.CallaFen(OleConn, "Sys_Info")
    Dim CurrPath = Application.StartupPath
    Dim panfupanduan As Boolean = False


    '程序注册
    Private Sub btn_REG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_REG.Click
        Dim ht As New Hashtable
        If txt_REGNO.Text.Trim = "" Then
            MessageBox.Show("注册码不能为空！")
            txt_REGNO.Focus()
            Exit Sub
        Else
            ' Only the trimmed length is tested, so 48 characters plus a trailing space passes,
            ' yet the untrimmed text is stored.
            If Len(Trim(txt_REGNO.Text)) = 48 Then
                ht.Add("Reg_No", txt_REGNO.Text.ToString)
                myab.Update(ht, "")
                ht = Nothing
                Me.Close()
            Else
                MsgBox("   注册码不正确,请重新输入！ ", MsgBoxStyle.Information, "注册码错误")
                txt_REGNO.Text = ""
                txt_REGNO.Focus()
                Exit Sub
            End If
        End If
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
    Public Sub chazhao(ByVal panfu As String)
        Dim drives As DriveInfo() = DriveInfo.GetDrives()
        For Each drive As DriveInfo In drives
            ' Compares each drive root's first letter case-sensitively, e.g. "C:\" gives "C"; a
            ' match sets the flag and stops, each miss clears it, and with no drives it keeps its
            ' old value.
            If drive.Name.Substring(0, 1) = panfu Then
                panfupanduan = True
                Exit Sub
            End If
            panfupanduan = False
        Next

    End Sub

    ''' <summary>
    ''' Runs after both successful registration and the close button.
    ''' </summary>
    Private Sub zhuce_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim myprocess As Process()
        myprocess = Process.GetProcesses
        For Each mycurrproc As Process In myprocess
            If mycurrproc.ProcessName = "CRMUpdate" Then
                mycurrproc.Kill()
            End If
        Next
        Application.Exit()
        ' Under Mono, Application.Exit inside a dialog ends only the dialog's loop.
        End
    End Sub

    ''' <summary>
    ''' An empty result kills nothing.
    ''' </summary>
    Public Sub KillProcess(ByVal ProcessesByName As String)
        Dim ps() As Process = Process.GetProcessesByName(ProcessesByName)
        For i As Integer = 0 To ps.Length - 1  'clear it.
            ps(i).Kill()
        Next
    End Sub

End Class
