Imports System.Runtime.InteropServices
Public Class Cini
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" _
    (ByVal lpApplicationName As String, ByVal lpKeyName As String, _
    ByVal lpDefault As String, ByVal lpReturnedString As String, _
    ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" _
    (ByVal lpApplicationName As String, ByVal lpKeyName As String, _
    ByVal lpString As String, ByVal lpFileName As String) As Integer

    Public Function GetINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As String
        Dim iRet As Long
        Dim sRet As String = ""
        ' LSet pads the empty string to 256 spaces, giving the ANSI API a buffer to write into;
        ' longer values come back cut to 255 characters.
        sRet = LSet(sRet, 256)
        iRet = GetPrivateProfileString(Section, AppName, lpDefault, sRet, Len(sRet), FileName)
        ' The API ends its text with a null character, so everything from the first null on is
        ' padding and is dropped; a missing key returns lpDefault.
        Return Left$(sRet, InStr(sRet, Chr(0)) - 1)
    End Function

    ''' <summary>
    ''' Returns the API result, which is nonzero on success.
    ''' </summary>
    Public Function WriteINI(ByVal Section As String, ByVal AppName As String, ByVal WriteString As String, ByVal FileName As String) As Long
        Return WritePrivateProfileString(Section, AppName, WriteString, FileName)
    End Function
End Class
