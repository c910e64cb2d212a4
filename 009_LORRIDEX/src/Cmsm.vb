Imports System.Web

''' <summary>
''' Holds the credentials, recipient number(s) and message text given to the constructor. Each send
''' method reports failure by setting Err instead of throwing.
''' </summary>
Public Class Cmsm
    Private _UserName As String
    Private _Pwd As String
    Private _Tel As String
    Private _Context As String
    Private _SMS_TYPE As String
    Private _OPERATOR_ID As String
    ''' <summary>
    ''' Err is empty after a successful Send or BatchSend and holds a failure message otherwise, so
    ''' callers check it after each call.
    ''' </summary>
    Public Err As String

    Public Sub New(ByVal UserName As String, ByVal Pwd As String, ByVal Tel As String, ByVal Context As String, ByVal SMS_TYPE As String, ByVal OPERATOR_ID As String)
        Err = ""
        _UserName = UserName
        _Pwd = Pwd
        _Tel = Tel
        _Context = Context
        _OPERATOR_ID = OPERATOR_ID
        _SMS_TYPE = SMS_TYPE
    End Sub
    Public Sub Send()
        Dim result As Integer
        Try
            Dim myws As New com.mb345.LinkWS
            ' A non-negative result from the service counts as success. Only then does
            ' MK.MsmTongji get the number, text, type and operator, so a failed send makes no such
            ' call.
            result = myws.Send(_UserName, _Pwd, _Tel, _Context, "", "")
            If result >= 0 Then
                MK.MsmTongji(_Tel, _Context, _SMS_TYPE, _OPERATOR_ID)
                Err = ""
            Else
                Err = "短信发送失败"
            End If
            myws = Nothing
        Catch ex As Exception
            Err = "短信发送失败"
        End Try
    End Sub
    Public Sub BatchSend()
        Dim result As Integer = 0
        Try
            Dim myws As New LORRIDEX.com.mb345.LinkWS
            result = myws.BatchSend(_UserName, _Pwd, _Tel, _Context, "", "")
            If result >= 0 Then
                MK.MsmTongji(_Tel, _Context, _SMS_TYPE, _OPERATOR_ID)
                ' The message box appears only on the success path. A failure is silent apart from
                ' Err.
                MsgBox("    短信已经发送！    ", MsgBoxStyle.Information, "发送短信")
                Err = ""
            Else
                Err = "短信发送失败"
            End If
            myws = Nothing
        Catch ex As Exception
            Err = "短信发送失败"
        End Try
    End Sub
    ''' <summary>
    ''' Does the same batch call without recording or UI. It returns True only for a non-negative
    ''' result, returns False on a negative result or any exception, and never changes Err.
    ''' </summary>
    Public Function tanchuangduanxin() As Boolean
        Dim result As Integer = 0
        Dim bl As Boolean = False
        Try
            Dim myws As New LORRIDEX.com.mb345.LinkWS
            result = myws.BatchSend(_UserName, _Pwd, _Tel, _Context, "", "")
            If result >= 0 Then
                bl = True
            End If
            myws = Nothing
        Catch ex As Exception
            bl = False
        End Try
        Return bl
    End Function

End Class
