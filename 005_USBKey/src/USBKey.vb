Imports System.Windows.Forms

Public Class USBKey


#Region "搣熄USB Key"

    Private Declare Function fx_DetectKey Lib "NuDisk21.dll" Alias "fx_DetectKey" (ByVal strPassWord As String) As Integer '查找密碼
    Private Declare Function fx_KeyRead Lib "NuDisk21.dll" Alias "fx_KeyRead" (ByVal strRead As String, ByVal address As Long) As Integer '讀取存儲空間的內容
    Private Declare Function fx_KeyWrite Lib "NuDisk21.dll" Alias "fx_KeyWrite" (ByVal strWrite As String, ByVal address As Long) As Integer '...將記錄寫入存儲空間
    Private Declare Function fx_DateRead Lib "NuDisk21.dll" Alias "fx_DateRead" (ByRef iYear As Long, ByRef iMonth As Long, ByRef iDay As Long) As Integer '讀取 KEY 的日期 
    Private Declare Function fx_TimeRead Lib "NuDisk21.dll" Alias "fx_TimeRead" (ByRef iHour As Long, ByRef iMinute As Long, ByRef iSecond As Long) As Integer '讀取 KEY 的時間 
    Private Declare Function fx_DateWrite Lib "NuDisk21.dll" Alias "fx_DateWrite" (ByVal iYear As Long, ByVal iMonth As Long, ByVal iDay As Long) As Integer '設置 KEY 的日期 
    Private Declare Function fx_TimeWrite Lib "NuDisk21.dll" Alias "fx_TimeWrite" (ByVal iHour As Long, ByVal iMinute As Long, ByVal iSecond As Long) As Integer '設置 KEY 的時間 
    Private Declare Function fx_ChangeKey Lib "NuDisk21.dll" Alias "fx_ChangeKey" (ByVal strOldPwd As String, ByVal strNewPwd As String) As Integer '修改當前 KEY 的密碼
    Private Declare Sub fx_CloseKey Lib "NuDisk21.dll" Alias "fx_CloseKey" () '關閉當前 KEY
#End Region


#Region "声明事件"
    Private _Stats As Boolean = False '當前USB Key是否在線
    Private _PassWord As String '被搜索的Key 的密碼
    Private WithEvents myT As New Timer '計時器

    Dim InTime As Long
    Dim OutTime As Long
    Dim OutTime1 As Long
    Dim OutTime2 As Long
#End Region

#Region "自定义事件"
    ''' <summary>
    ''' 事件名稱: 檢查USB Key狀態事件
    ''' 參數: (Stats:Boolean)='該參數返回USBKey是否在線
    ''' 說明: 每次定時器WithEvents myT時檢查一次USB Key是否在線
    ''' </summary>
    ''' <param name="Stats"></param>
    ''' <remarks></remarks>
    Event KeyStats(ByVal Stats As Boolean)

    ''' <summary>
    ''' 事件名稱: 檢查USB Key在線事件
    ''' 參數: 
    ''' 說明: 每次定時器WithEvents myT檢查到不在線變成在線時發生
    ''' </summary>
    ''' <remarks></remarks>
    Event InsertUsbKey()

    ''' <summary>
    ''' 事件名稱: 檢查USB Key離線事件
    ''' 參數: 
    ''' 說明: 每次定時器WithEvents myT檢查到離線時發生
    ''' </summary>
    ''' <remarks></remarks>
    Event DeleteUsbKey()
    Dim InStar As Boolean = True

    ''' <summary>
    ''' 事件名稱: 檢查USB Key不在線事件
    ''' 參數: 
    ''' 說明: 每次定時器WithEvents myT檢查到 離線後第一秒不在線
    ''' </summary>
    ''' <remarks></remarks>
    Event DeleteAfterUsbKey()
    Dim isAfterEvent As Boolean = False

#End Region

#Region "構造函數"
    ''' <summary>
    ''' 名稱: 構造實現檢查在WithEvents myT中設置的間隔時間為1秒
    ''' 參數: (PassWord:String)=被搜索的Key 的密碼
    ''' 返回:   
    ''' </summary>
    ''' <param name="PassWord"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal PassWord As String)
        _PassWord = PassWord
        ' Polling begins only after StarCheckUsbKey enables the timer.
        myT.Interval = 1000
        Try
            If fx_DetectKey(_PassWord) = 1 Then
                _Stats = False '內部Stats屬性
            Else
                _Stats = True
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' 名稱: 構造實現檢查在WithEvents myT中設置的間隔時間由參數CheckTime(毫秒)確定
    ''' 參數: (PassWord:String)=被搜索的Key 的密碼
    '''       (CheckTime:Integer)=間隔時間必須能被60除盡!合理的例子5,10,15,20,30,60)
    ''' 返回:   
    ''' </summary>
    ''' <param name="PassWord"></param>
    ''' <param name="CheckTime"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal PassWord As String, ByVal CheckTime As Integer)
        _PassWord = PassWord
        ' CheckTime is in milliseconds. The timer rejects values below 1.
        myT.Interval = CheckTime
        If fx_DetectKey(_PassWord) = 1 Then

            _Stats = False '內部Stats屬性
        Else
            _Stats = True
        End If
    End Sub
#End Region

#Region "獲取KEY的序列號"
    ''' <summary>
    ''' 名稱: 從可用設備中，獲取該硬件的唯一序列號，要求該硬件必須帶有唯一序列號！-2004.08.26-
    ''' 參數: 
    ''' 返回:64位的總序列號   
    ''' </summary>
    ''' <remarks></remarks>
    Public Function getSn() As String
        ' Each buffer is 8 characters long for the native read to fill. Together the three reads
        ' at offsets 0, 8 and 16 give 24 characters.
        Dim strSn As String = Space(8)
        Dim strRead As String = Space(8)
        Dim strRead1 As String = Space(8)
        Dim str As String = ""
        Dim ir As Integer = 0
        Try
            If fx_DetectKey(_PassWord) = 1 Then '大小寫字母必須完全相同!
                fx_KeyRead(strSn, 0) '讀取存儲空間的內容
                fx_KeyRead(strRead, 8)
                fx_KeyRead(strRead1, 16)
                str = strSn + strRead + strRead1
            End If
            ' The key is closed even when detection failed.
            fx_CloseKey() '關閉當前 KEY
        Catch ex As Exception

        End Try
        ' Returns an empty string when the key is not found or a call throws.
        Return str
    End Function
#End Region

#Region "開始/停止檢查USB Key狀態"
    ''' <summary>
    ''' 名稱: 開始檢查USB Key狀態
    ''' 參數: 
    ''' 返回: 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StarCheckUsbKey()
        myT.Enabled = True
    End Sub


    ''' <summary>
    ''' 名稱: 停止檢查USB Key狀態
    ''' 參數:   
    ''' 返回:   
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StopCheckUsbKey()
        myT.Enabled = False
    End Sub
#End Region

#Region "設置KEY的序列號"
    ''' <summary>
    ''' 名稱: 設置序列號
    ''' 參數: (Sn:String)=被設置的Key 的序列號
    ''' 返回:   
    ''' </summary>
    ''' <param name="Sn"></param>
    ''' <remarks></remarks>
    Public Sub setSn(ByVal Sn As String)
        Dim strSn As String = Mid(Sn, 1, 8)
        Dim strSn1 As String = Mid(Sn, 9, 16)
        Dim strSn2 As String = Mid(Sn, 17, 24)
        Dim ir As Integer = 0

        If fx_DetectKey(_PassWord) = 1 Then
            fx_KeyWrite(strSn, 0)
            fx_KeyWrite(strSn1, 8)
            fx_KeyWrite(strSn2, 16)
        End If
        ' Runs whether or not the key was detected. Nothing is written when detection fails.
        fx_CloseKey() '關閉當前 KEY
    End Sub

#End Region

#Region "計時器事件WithEvents l myT_Tick"
    ''' <summary>
    ''' This is a Windows Forms timer, so this handler and every event it raises run on the UI
    ''' thread. Exceptions from the native calls are swallowed, and the tick is skipped.
    ''' </summary>
    Private Sub myT_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles myT.Tick
        Try
            If fx_DetectKey(_PassWord) = 1 Then '檢查此key是否存在
                ' KeyStats is raised on every tick, before any insert or remove event for that
                ' tick.
                RaiseEvent KeyStats(True) '產生檢查當前事件


                If _Stats = False Then

                    _Stats = True
                    ' Only an offline-to-online change raises insert events, so a key that stays
                    ' present raises nothing more here.
                    InTime = DateToSec(Now)

                    ' A re-insert within 2 seconds of the last removal does not raise
                    ' InsertUsbKey. The tick interval decides how many ticks fit in that gap.
                    If (InTime - OutTime) > 2 Then
                        InStar = True
                    Else
                        ' OutTime stays 0 until the first removal, so the first insertion after
                        ' construction always raises InsertUsbKey.
                        If (OutTime = 0) Then
                            InStar = True ' 第一次插入時
                        Else
                            InStar = False  '離線兩秒內再插
                        End If
                    End If
                    If InStar = True Then

                        RaiseEvent InsertUsbKey()
                    End If
                   
                End If
            Else
                RaiseEvent KeyStats(False) '產生檢查當前事件
                ' Updated on every absent tick, while OutTime2 holds the moment of removal.
                OutTime1 = DateToSec(Now)


                If _Stats = True Then
                    _Stats = False
                    OutTime = DateToSec(Now)
                    OutTime2 = OutTime

                    ' Arms the one-shot DeleteAfterUsbKey check below.
                    isAfterEvent = True
                    RaiseEvent DeleteUsbKey() '產生Key被拔出時會產生的事件
                Else

                    ' Fires once per removal, on the first absent tick more than 2 seconds after
                    ' it. A re-insert clears nothing, so the flag stays set until this runs.
                    If ((OutTime1 - OutTime2) > 2) AndAlso isAfterEvent Then
                        isAfterEvent = False
                        RaiseEvent DeleteAfterUsbKey()
                    End If

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "日期時間轉成秒"
    ''' <summary>
    ''' 名稱：將日期和時間型轉成long秒
    ''' </summary>
    ''' <param name="DateValue">輸入的日期時間</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DateToSec(ByVal DateValue As DateTime) As Long

        Dim DateTimeValue As Long
        ' Counts seconds from the day of the month, not a full date. Example: the 3rd at 10:05:30
        ' gives 3*86400 + 10*3600 + 5*60 + 30 = 295530.
        DateTimeValue = DateValue.Day * 86400 + DateValue.Hour * 3600 + DateValue.Minute * 60 + DateValue.Second
        Return DateTimeValue

    End Function
#End Region


End Class
