' Stand-in for the attendance machine's SDK: the COM class zkemkeeper.CZKEM and its ActiveX wrapper
' Axzkemkeeper.AxCZKEM, which 009's frmMain / frmMain1 place on the form (frmCheckStatistics(1) and
' frmSetUserInfoToK28(1) call it). No device is attached here: a connection always opens, and the
' machine is its memory, one for every instance: the users written to it and its attendance records
' (which only a test's own call adds, as punches would on a real machine).
Namespace zkemkeeper
    Public Class CZKEM
        Public Class UserInfo
            Public EnrollNumber As String
            Public Name As String
            Public Password As String
            Public Privilege As Integer
            Public Enabled As Boolean
        End Class

        Public Class GeneralLogData
            Public EnrollNumber As String
            Public VerifyMode As Integer
            Public InOutMode As Integer
            Public Time As DateTime
            Public WorkCode As Integer
        End Class

        ''' <summary>The machine's enrolled users, by enroll number.</summary>
        Public Shared ReadOnly Users As New Dictionary(Of String, UserInfo)
        ''' <summary>The machine's attendance records.</summary>
        Public Shared ReadOnly GeneralLogs As New List(Of GeneralLogData)

        Private connected As Boolean
        Private readBuffer As New Queue(Of GeneralLogData)

        Public Function Connect_Com(ByVal ComPort As Integer, ByVal MachineNumber As Integer, ByVal BaudRate As Integer) As Boolean
            connected = True
            Return True
        End Function

        Public Function Connect_USB(ByVal MachineNumber As Integer) As Boolean
            connected = True
            Return True
        End Function

        Public Sub Disconnect()
            connected = False
        End Sub

        Public Function QueryState(ByRef State As Integer) As Boolean
            If connected Then State = 0
            Return connected
        End Function

        ''' <summary>Copies the machine's records into the PC buffer that SSR_GetGeneralLogData reads.</summary>
        Public Function ReadAllGLogData(ByVal dwMachineNumber As Integer) As Boolean
            If Not connected Then Return False
            SyncLock GeneralLogs
                readBuffer = New Queue(Of GeneralLogData)(GeneralLogs)
            End SyncLock
            Return True
        End Function

        Public Function SSR_GetGeneralLogData(ByVal dwMachineNumber As Integer, ByRef dwEnrollNumber As String, ByRef dwVerifyMode As Integer, ByRef dwInOutMode As Integer, ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer, ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwSecond As Integer, ByRef dwWorkCode As Integer) As Boolean
            If Not connected OrElse readBuffer.Count = 0 Then Return False
            Dim r As GeneralLogData = readBuffer.Dequeue()
            dwEnrollNumber = r.EnrollNumber
            dwVerifyMode = r.VerifyMode
            dwInOutMode = r.InOutMode
            dwYear = r.Time.Year
            dwMonth = r.Time.Month
            dwDay = r.Time.Day
            dwHour = r.Time.Hour
            dwMinute = r.Time.Minute
            dwSecond = r.Time.Second
            dwWorkCode = r.WorkCode
            Return True
        End Function

        Public Function ClearGLog(ByVal dwMachineNumber As Integer) As Boolean
            If Not connected Then Return False
            SyncLock GeneralLogs
                GeneralLogs.Clear()
            End SyncLock
            Return True
        End Function

        Public Function SSR_SetUserInfo(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As String, ByVal Name As String, ByVal Password As String, ByVal Privilege As Integer, ByVal Enabled As Boolean) As Boolean
            If Not connected Then Return False
            SyncLock Users
                Users(dwEnrollNumber) = New UserInfo With {.EnrollNumber = dwEnrollNumber, .Name = Name, .Password = Password, .Privilege = Privilege, .Enabled = Enabled}
            End SyncLock
            Return True
        End Function

        ''' <summary>Backup number 12 removes the user with all of its data; False when the user is not on the machine.</summary>
        Public Function SSR_DeleteEnrollDataExt(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As String, ByVal dwBackupNumber As Integer) As Boolean
            If Not connected Then Return False
            SyncLock Users
                Return Users.Remove(dwEnrollNumber)
            End SyncLock
        End Function
    End Class
End Namespace

Namespace Axzkemkeeper
    ''' <summary>The wrapper the designer places on the form (hidden); it hands every call to its CZKEM.</summary>
    Public Class AxCZKEM
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ocx As New zkemkeeper.CZKEM

        ''' <summary>The designer's saved control state; nothing here reads it.</summary>
        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function Connect_Com(ByVal ComPort As Integer, ByVal MachineNumber As Integer, ByVal BaudRate As Integer) As Boolean
            Return ocx.Connect_Com(ComPort, MachineNumber, BaudRate)
        End Function

        Public Function Connect_USB(ByVal MachineNumber As Integer) As Boolean
            Return ocx.Connect_USB(MachineNumber)
        End Function

        Public Sub Disconnect()
            ocx.Disconnect()
        End Sub

        Public Function QueryState(ByRef State As Integer) As Boolean
            Return ocx.QueryState(State)
        End Function

        Public Function ReadAllGLogData(ByVal dwMachineNumber As Integer) As Boolean
            Return ocx.ReadAllGLogData(dwMachineNumber)
        End Function

        Public Function SSR_GetGeneralLogData(ByVal dwMachineNumber As Integer, ByRef dwEnrollNumber As String, ByRef dwVerifyMode As Integer, ByRef dwInOutMode As Integer, ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer, ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwSecond As Integer, ByRef dwWorkCode As Integer) As Boolean
            Return ocx.SSR_GetGeneralLogData(dwMachineNumber, dwEnrollNumber, dwVerifyMode, dwInOutMode, dwYear, dwMonth, dwDay, dwHour, dwMinute, dwSecond, dwWorkCode)
        End Function

        Public Function ClearGLog(ByVal dwMachineNumber As Integer) As Boolean
            Return ocx.ClearGLog(dwMachineNumber)
        End Function

        Public Function SSR_SetUserInfo(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As String, ByVal Name As String, ByVal Password As String, ByVal Privilege As Integer, ByVal Enabled As Boolean) As Boolean
            Return ocx.SSR_SetUserInfo(dwMachineNumber, dwEnrollNumber, Name, Password, Privilege, Enabled)
        End Function

        Public Function SSR_DeleteEnrollDataExt(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As String, ByVal dwBackupNumber As Integer) As Boolean
            Return ocx.SSR_DeleteEnrollDataExt(dwMachineNumber, dwEnrollNumber, dwBackupNumber)
        End Function
    End Class
End Namespace
