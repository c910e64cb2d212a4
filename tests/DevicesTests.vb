Imports Xunit

' The Windows DLLs and devices through the project's own classes: Cini's INI reading
' (kernel32 stand-in), USBKey's licence key (NuDisk21 stand-in), QualaLixTel's caller ID.
Public Class DevicesTests
    <Fact>
    Public Sub CiniReadsValuesAndDefaults()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "devices-config.ini")
        IO.File.WriteAllText(file, "[Title]" & vbCrLf & "Text=美容会员系统" & vbCrLf & "Ico=.\07.ico" & vbCrLf)
        Dim ini As New CallaFen.Cini
        Dim windowsPath As String = IO.Path.GetTempPath() & "\devices-config.ini"
        Assert.Equal("美容会员系统", ini.GetINI("Title", "Text", "美酷会员系统", windowsPath))
        Assert.Equal("默认", ini.GetINI("URL", "Reg", "默认", windowsPath))
    End Sub

    <Fact>
    Public Sub UsbKeyFindsNoKey()
        ' The two-argument constructor calls fx_DetectKey outside any Try: it only returns when the
        ' library answers.
        Dim key As New USBKey.USBKey("YOUR_USBKEY_PASSWORD", 1000)
        Assert.Equal("", key.getSn())
    End Sub

    <Fact>
    Public Sub CallerIdReachesCallTelNo()
        Dim tel As New AlvaDex.QualaLixTel
        Dim number As String = Nothing
        Dim called As New Threading.ManualResetEventSlim
        AddHandler tel.CallTelNo, Sub(telNo)
                                      number = telNo
                                      called.Set()
                                  End Sub
        tel.Start()
        QNVICCUBLib.qnviccub.FeedIncomingCall("13800138000")
        Assert.True(called.Wait(5000))
        tel.Close()
        Assert.Equal("13800138000", number)
    End Sub
End Class
