Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' MD5 of a password as the SMS HTTP API (sms.c8686.com) takes it: 32 lower-case hex digits of the GB2312 bytes.
''' </summary>
Public Class MD5HashmMod
    Public Function HashString(ByVal text As String) As String
        Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            Dim hash() As Byte = md5.ComputeHash(Encoding.GetEncoding("GB2312").GetBytes(text))
            Dim sb As New StringBuilder
            For Each b As Byte In hash
                sb.Append(b.ToString("x2"))
            Next
            Return sb.ToString
        End Using
    End Function
End Class

''' <summary>
''' Form post to the SMS HTTP API: sends data in the given encoding, puts the reply text into content and
''' returns the HTTP status (200 when the reply can be read).
''' </summary>
Public Class NetUtilityMod
    Public Function httpPost(ByVal url As String, ByVal data As String, ByVal encoding As Encoding, ByRef content As String) As Integer
        Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        Dim body() As Byte = encoding.GetBytes(data)
        request.ContentLength = body.Length
        Using stream As Stream = request.GetRequestStream()
            stream.Write(body, 0, body.Length)
        End Using
        Dim response As HttpWebResponse
        Try
            response = CType(request.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            response = CType(ex.Response, HttpWebResponse)
        End Try
        Using reader As New StreamReader(response.GetResponseStream(), encoding)
            content = reader.ReadToEnd()
        End Using
        response.Close()
        Return CInt(response.StatusCode)
    End Function
End Class
