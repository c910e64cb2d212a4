Imports System.IO
Imports System.Net
Imports Xunit

' updater.exe (006 Form1) in out/ on a fresh MkData.mdb, against the update server
' replacement (stubs/UpdateServer served for update.example by out/SmsGateway.exe, .ci/servers.sh),
' whose Files/MkData.mdb is the schema plus MEMBER.WEIXIN_NO.
Public Class UpdaterTests
    Implements IDisposable

    Private ReadOnly Db As String = FreshDb()
    Private ReadOnly LocalVer As String = Path.Combine(Application.StartupPath, "LocalVer.ini")

    Private Shared Function ServerVer() As String
        Return New WebClient().DownloadString("http://update.example/huangjingbanUpdate/ServerVer.dll")
    End Function

    ' Leaves out/ as shipped (no LocalVer.ini), so updater.exe offers the server's version.
    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(LocalVer)
    End Sub

    <Fact>
    Public Sub TheVersionCheckFindsNoUpdateWhenTheVersionsMatch()
        File.WriteAllText(LocalVer, ServerVer())
        Dim f As New Updater.Form1
        f.Show()
        Application.DoEvents()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheUpdateBringsItsFilesTheVersionAndTheNewColumn()
        File.Delete(LocalVer)
        File.Delete(Path.Combine(Application.StartupPath, "UpdateNotes.txt"))
        Dim f As Object = New Updater.Form1
        Dim texts = AnswerDialogs(Sub()
                                      f.Show()
                                      Assert.False(f.IsDisposed)
                                      TestSupport.F(f, "Button1").PerformClick()
                                      Dim until As Date = Now.AddSeconds(60)
                                      Do Until f.IsDisposed OrElse Now > until
                                          Application.DoEvents()
                                          Threading.Thread.Sleep(20)
                                      Loop
                                  End Sub)
        Assert.Contains("更新成功", String.Join("|", texts))
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "UpdateNotes.txt")))
        Assert.Equal(ServerVer(), File.ReadAllText(LocalVer))
        Using conn As New OleDbConnection(Db)
            conn.Open()
            Assert.Equal(0, CInt(New OleDbCommand("select count(WEIXIN_NO) from MEMBER", conn).ExecuteScalar()))
        End Using
    End Sub
End Class
