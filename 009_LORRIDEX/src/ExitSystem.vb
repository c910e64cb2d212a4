''' <summary>
''' Its button copies the program-folder database into a DataBak subfolder, kills every CRMUpdate
''' process, including ones run under Mono, and exits the application; resizing keeps the button
''' centred.
''' </summary>
Public Class ExitSystem
    Inherits System.Windows.Forms.UserControl
    Dim CurrPath = Application.StartupPath

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        '对数据库进行备份一次
        If IO.File.Exists(CurrPath & "\MkData.mdb") Then
            If IO.Directory.Exists(CurrPath & "\DataBak\") = False Then
                '在程序目录下创建一个DataBak目录
                IO.Directory.CreateDirectory(CurrPath & "\DataBak\")
            End If
            ' Overwrite is True, so each exit replaces the previous backup and only one copy is
            ' kept.
            IO.File.Copy(CurrPath & "\MkData.mdb", CurrPath & "\DataBak\MkData.mdb", True)
        End If

        '退出系统前，杀死所有相关进程
        KillProcess("CRMUpdate")

        '马上关闭应用程序
        Application.Exit()
    End Sub

#Region "进程操作"
    Private Sub ExitSystem_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' A 300-wide control with a 100-wide button gives Left 100; Top then sits at 40% of the
        ' height.
        ButtonX1.Left = (Me.Width - ButtonX1.Width) / 2
        ButtonX1.Top = Me.Height * 0.4
    End Sub

    ''' <summary>
    ''' 杀死所有该名称的进程
    ''' </summary>
    ''' <param name="ProcessesByName">进程名</param>
    Public Sub KillProcess(ByVal ProcessesByName As String)
        For Each MyProcess As Process In Process.GetProcessesByName(ProcessesByName)
            MyProcess.Kill()
        Next
        ' Under Mono a program runs as "mono-sgen <name>.exe", so it is found by its command line.
        For Each MyProcess As Process In Process.GetProcessesByName("mono-sgen")
            ' Matches a mono-sgen process whose /proc command line contains the name plus ".exe",
            ' such as CRMUpdate.exe.
            If IO.File.ReadAllText("/proc/" & MyProcess.Id & "/cmdline").Contains(ProcessesByName & ".exe") Then MyProcess.Kill()
        Next
    End Sub
#End Region
End Class
