Imports System.Xml
Imports System.Web

Public Class Module1

    ''' <summary>
    ''' Makes three posts in order to one endpoint: login, then a send to two fixed numbers, then a
    ''' getreply query. The httpd and content variables are reused by each step.
    ''' </summary>
    Public Sub Main()
        Dim httpd As String
        Dim content As String
        Dim encoding As System.Text.Encoding

        Dim md5 As MD5HashmMod
        md5 = New MD5HashmMod()
        Dim Net As NetUtilityMod
        Net = New NetUtilityMod()

        ' 获取特服号
        httpd = "func=login&username=YOUR_USERNAME&password=" + md5.HashString("YOUR_PASSWORD")
        ' GB2312 is used both to post the form and to URL-encode the message, so Chinese text
        ' travels in that byte form.
        encoding = System.Text.Encoding.GetEncoding("GB2312")

        content = ""

        Dim status As Integer
        status = Net.httpPost("http://sms.c8686.com/Api/BayouSmsApiEx.aspx", httpd, encoding, content)

        ' With a status other than 200, both login checks are skipped and execution goes on to the
        ' send step.
        If (status = 200) Then

            Dim xmlDoc As XmlDocument
            xmlDoc = New XmlDocument()
            Try
                xmlDoc.LoadXml(content)
            Catch e As Exception
                System.Console.WriteLine("登录返回无法解析: " + e.Message)
                Exit Sub
            End Try
            ' Success is detected by a substring match on an errorcode of 0. LoadXml only proves
            ' the reply is well-formed XML and returns early if it is not.
            If InStr(content, "<errorcode>0</errorcode>") = 0 Then
                System.Console.WriteLine("登录失败: " + content)
                Exit Sub
            End If

        End If

        '发送短信
        httpd = "我爱死八优短信网了！！！！！"

        ' UrlEncode 2 times
        httpd = HttpUtility.UrlEncode( _
            HttpUtility.UrlEncode(httpd, encoding), encoding)

        '【注意】 第二步
        httpd = "func=sendsms&username=YOUR_USERNAME" _
            + "&password=" + md5.HashString("YOUR_PASSWORD") _
            + "&smstype=0&timerflag=0&mobiles=13800000001,13800000002&message=" + _
            httpd

        ' The message in httpd was URL-encoded twice before it was appended. After the form body
        ' is decoded once, the message parameter still carries one layer of percent-encoding.
        status = Net.httpPost("http://sms.c8686.com/Api/BayouSmsApiEx.aspx", httpd, encoding, content)
        If (status = 200) Then
            Dim xmlDoc As XmlDocument
            xmlDoc = New XmlDocument()
            Try
                xmlDoc.LoadXml(content)
                ' A reply without an errorcode of 0 is printed whole. A reply that is not XML is
                ' reported by the Catch instead.
                If InStr(content, "<errorcode>0</errorcode>") = 0 Then System.Console.WriteLine("发送短信失败: " + content)
            Catch e As Exception
                System.Console.WriteLine("发送短信返回无法解析: " + e.Message)
            End Try
        End If


        '获取短信条数，如果你需要检查是否需要再充值这个就可以用到了。
        httpd = "func=getreply&username=YOUR_USERNAME&password=" + md5.HashString("YOUR_PASSWORD") + "&msgcount=20"
        ' Requests replies with msgcount=20. The reply is only checked for being parseable, and a
        ' parse error produces no output.
        status = Net.httpPost("http://sms.c8686.com/Api/BayouSmsApiEx.aspx", httpd, encoding, content)

        If (status = 200) Then

            Dim xmlDoc As XmlDocument
            xmlDoc = New XmlDocument()
            Try
                xmlDoc.LoadXml(content)
            Catch e As Exception
            End Try
        End If

    End Sub

End Class
