''' <summary>
''' Wraps a COM telephony device. Start creates the device object, opens it through isOPen and, if
''' that succeeds, runs PressTelinfo on a background thread that polls device events every 200 ms.
''' Caller numbers are raised through CallTelNo. Faults are raised through Err with a negative code
''' that shows which step failed. CallTel uses the same object, so Start must run first.
''' </summary>
Public Class QualaLixTel
    Private Tel As QNVICCUBLib.qnviccub
    Public Event CallTelNo(ByVal TelNo As String)
    Public Event Err(ByVal ex As System.Exception, ByVal ErrNo As Integer)
    Public Event OPen()

    Private _OPen As Boolean = False
    Private isWorking As Boolean = False

    Private mytd As New Threading.Thread(AddressOf PressTelinfo)
    Private isClose As Boolean = False
    Public Function isOPen() As Boolean
        Dim r As Boolean = True
        Try
            ' Or does not short-circuit, so both opens are always tried; either returning zero or
            ' less counts as failure.
            If Tel.QNV_OpenDevice(0, 0, "") <= 0 Or Tel.QNV_OpenDevice(0, 7, "") <= 0 Then
                r = False
                RaiseEvent Err(New Exception, -1)
            Else
                RaiseEvent OPen()

            End If
        Catch ex As Exception
            r = False
            RaiseEvent Err(ex, -1)
        End Try

        _OPen = r
        Return r
    End Function
    Public Sub Start()
        Try
            Tel = New QNVICCUBLib.qnviccub
            If isOPen() Then

                mytd.Start()
                If Not isWorking Then
                    isWorking = True
                End If
            End If
        Catch ex As Exception
            RaiseEvent Err(ex, -2)
        End Try
    End Sub
    Public Sub Close()
        isClose = True
        MyBase.Finalize()
    End Sub

    Public Sub PressTelinfo()
        Dim iAns As Int16 = Nothing
        Dim stTelNo As String = ""
        While True
            Try
                iAns = CInt(Tel.QNV_Event(0, 3, 0, 0, 0, 0))
                If iAns = 4 Then
                    ' The caller number is the fifth comma-separated field: "a,b,c,d,5551234"
                    ' yields "5551234". Fewer than five fields throws, which is reported as -3.
                    stTelNo = Tel.QNV_Event(0, 2, 0, 0, "", 1024).ToString.Split(",")(4)
                    RaiseEvent CallTelNo(stTelNo)

                Else
                    If iAns = 199 Then
                        RaiseEvent Err(New Exception, -1)
                        _OPen = False
                        Exit While
                    Else
                        If iAns = -199 Then '主动挂机
                            RaiseEvent Err(New Exception, -1)
                            _OPen = False
                            Exit While

                        End If
                    End If
                    ' Any other negative code is passed on as the Err number, and polling
                    ' continues.
                    If iAns < 0 Then
                        RaiseEvent Err(New Exception, iAns)

                    End If
                    ' 同一时间有电话拨入，再抢电话
                    Call Tel.QNV_Event(0, 20, 0, 0, 0, 0)
                End If
            Catch ex As Exception
                RaiseEvent Err(ex, -3)
            End Try

            System.Threading.Thread.Sleep(200)
            ' isClose is only checked here, so Close takes effect after the current pass and its
            ' sleep.
            If isClose Then
                _OPen = False
                Exit While
            End If

        End While
    End Sub
    Public Function CallTel(ByVal TelNo As String) As Integer
        Dim iResult As Integer
        Try
            ' On an exception iResult keeps its default of 0, which is then returned.
            iResult = Tel.QNV_General(0, 1, 0, TelNo)
        Catch ex As Exception
            RaiseEvent Err(ex, -4)
        End Try
        Return iResult
    End Function

End Class
