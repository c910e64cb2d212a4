' Stand-in for the caller-ID box's COM library QNVICCUBLib (class qnviccub), which AlvaDex.QualaLixTel drives.
' No device exists here: the box opens and reports no event, unless a test's own call hands it an incoming number.
Namespace QNVICCUBLib
    Public Class qnviccub
        Private Shared ReadOnly Pending As New Queue(Of String)

        ''' <summary>Feeds an incoming call to the box (a test's own call); the next poll reports it.</summary>
        Public Shared Sub FeedIncomingCall(ByVal telNo As String)
            SyncLock Pending
                Pending.Enqueue(telNo)
            End SyncLock
        End Sub

        Public Function QNV_OpenDevice(ByVal uID As Integer, ByVal uValue As Integer, ByVal pValue As String) As Integer
            Return 1
        End Function

        ' uType 3: the event code (4 = caller ID, 0 = nothing); 2: the event text, whose fifth comma field is the number; 20: acknowledge.
        Public Function QNV_Event(ByVal nChannelID As Integer, ByVal uType As Integer, ByVal dwValue As Integer, ByVal pInValue As Object, ByVal pOutValue As Object, ByVal dwOutValueLen As Integer) As Object
            SyncLock Pending
                Select Case uType
                    Case 3
                        Return If(Pending.Count > 0, 4, 0)
                    Case 2
                        If Pending.Count = 0 Then Return ""
                        Return String.Format("0,4,0,0,{0}", Pending.Dequeue())
                End Select
            End SyncLock
            Return 0
        End Function

        Public Function QNV_General(ByVal nChannelID As Integer, ByVal uGeneralType As Integer, ByVal nValue As Integer, ByVal pValue As String) As Integer
            Return 0
        End Function
    End Class
End Namespace
