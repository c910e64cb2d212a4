Imports System.Xml
Imports System.Web

''' <summary>
''' Sends SMS through an HTTP form API and writes a history row per send. duanxinglr must run before
''' bayoudx, because the history row uses the fields it sets, not bayoudx's own arguments.
''' </summary>
Public Class bayouduanxing
    Private _Tel1 As String
    Private _Context1 As String
    Private _SMS_TYPE1 As String
    Private _OPERATOR_ID1 As String
    ''' <summary>
    ''' Keeps the raw reply of the last send that returned HTTP 200.
    ''' </summary>
    Private outstr1 As String = ""
    Public Sub duanxinglr(ByVal Tel As String, ByVal Context As String, ByVal SMS_TYPE As String, ByVal OPERATOR_ID As String)
        _Tel1 = Tel
        _Context1 = Context
        _OPERATOR_ID1 = OPERATOR_ID
        _SMS_TYPE1 = SMS_TYPE

    End Sub

    ''' <summary>
    ''' Logs in, then posts leirong to the comma-separated numbers in haoma. The send step runs
    ''' whatever the login reply says. A panduan of "Y" enables message boxes, and any other value
    ''' runs silently.
    ''' </summary>
    Public Sub bayoudx(ByVal yonghuming As String, ByVal mima As String, ByVal leirong As String, ByVal haoma As String, ByVal panduan As String)
        Dim httpd As String
        Dim content As String
        Dim encoding As System.Text.Encoding

        Dim md5 As MD5HashmMod
        md5 = New MD5HashmMod()
        Dim Net As NetUtilityMod
        Net = New NetUtilityMod()

        '获取特服号
        httpd = "func=login&username=" + yonghuming + "&password=" + md5.HashString(mima)
        encoding = System.Text.Encoding.GetEncoding("GB2312")

        content = ""

        Dim status As Integer
        status = Net.httpPost("http://sms.c8686.com/Api/BayouSmsApiEx.aspx", httpd, encoding, content)

        If (status = 200) Then

            Dim xmlDoc As XmlDocument
            xmlDoc = New XmlDocument()
            Try
                xmlDoc.LoadXml(content)
            Catch e As Exception
            End Try

        End If

        '发送短信
        httpd = leirong

        ' UrlEncode 2 times
        httpd = HttpUtility.UrlEncode( _
            HttpUtility.UrlEncode(httpd, encoding), encoding)

        '【注意】 第二步
        httpd = "func=sendsms&username=" + yonghuming _
            + "&password=" + md5.HashString(mima) _
            + "&smstype=0&timerflag=0&mobiles=" + haoma + "&message=" + _
            httpd

        ' Content keeps the login reply until this post overwrites it. If this post does not
        ' return 200, nothing is logged or shown.
        status = Net.httpPost("http://sms.c8686.com/Api/BayouSmsApiEx.aspx", httpd, encoding, content)
        If (status = 200) Then
            Dim xmlDoc As XmlDocument
            xmlDoc = New XmlDocument()
            Try
                outstr1 = content
                ' The history row is written before LoadXml, so a malformed reply is still logged
                ' with the status from zhuangtai. If duanxinglr was never called, _Tel1 is Nothing
                ' and this call throws, which the Catch shows only when panduan is "Y".
                duanxingTongji(_Tel1, _Context1, _SMS_TYPE1, _OPERATOR_ID1, zhuangtai(content))
                xmlDoc.LoadXml(content)
                If panduan = "Y" Then
                    MsgBox("    短信" + fansongzhuangtai(content) + vbCrLf + "    剩余短信条数为：" + duanxingtiaosu(content) + " 条！", MsgBoxStyle.Information, "发送短信")
                End If
            Catch e As Exception
                If panduan = "Y" Then
                    MsgBox(e.Message, MsgBoxStyle.Exclamation, "发送短信")
                End If
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Returns the success text only when the reply contains an errorcode of 0. Empty or other
    ''' input yields the failure text.
    ''' </summary>
    Public Function fansongzhuangtai(ByVal fasong As String) As String
        Dim jieguo As String = ""
        If InStr(fasong, "<errorcode>0</errorcode>") > 0 Then
            jieguo = "发送成功"
        Else
            jieguo = "发送失败"
        End If
        Return jieguo
    End Function


    ''' <summary>
    ''' Logs in, then queries getreply. It returns "0" if that second post is not 200 or its reply
    ''' fails to parse. Otherwise it returns the msgcount text, which is empty when the tag is
    ''' absent.
    ''' </summary>
    Public Function tiaosu(ByVal yonghuming As String, ByVal mima As String) As String
        Dim httpd As String
        Dim content As String
        Dim encoding As System.Text.Encoding
        Dim md5 As MD5HashmMod
        Dim status As Integer
        Dim netd As String = "0"
        md5 = New MD5HashmMod()
        Dim Net As NetUtilityMod
        Net = New NetUtilityMod()

        '获取特服号
        httpd = "func=login&username=" + yonghuming + "&password=" + md5.HashString(mima)
        encoding = System.Text.Encoding.GetEncoding("GB2312")

        content = ""
        status = Net.httpPost("http://sms.c8686.com/Api/BayouSmsApiEx.aspx", httpd, encoding, content)
        If (status = 200) Then

            Dim xmlDoc As XmlDocument
            xmlDoc = New XmlDocument()
            Try
                xmlDoc.LoadXml(content)
            Catch e As Exception
            End Try
        End If


        '获取短信条数，如果你需要检查是否需要再充值这个就可以用到了。
        httpd = "func=getreply&username=" + yonghuming + "&password=" + md5.HashString(mima) + "&msgcount=20"
        status = Net.httpPost("http://sms.c8686.com/Api/BayouSmsApiEx.aspx", httpd, encoding, content)

        If (status = 200) Then

            Dim xmlDoc As XmlDocument
            xmlDoc = New XmlDocument()
            Try
                xmlDoc.LoadXml(content)
                netd = duanxingtiaosu(content)
            Catch e As Exception
            End Try
        End If
        Return netd
    End Function
    Public Function duanxingtiaosu(ByVal outstr As String) As String
        Dim netd As String = ""
        ' Takes the text between the first open tag and the first close tag. For
        ' "<msgcount>57</msgcount>" the open tag is at 1 and the close tag at 13, so Mid(s, 11,
        ' 13-1-10) gives "57". If the close tag is missing or comes first, the result is "".
        If InStr(outstr, "<msgcount>") > 0 And InStr(outstr, "</msgcount>") > InStr(outstr, "<msgcount>") Then
            netd = Mid(outstr, InStr(outstr, "<msgcount>") + Len("<msgcount>"), InStr(outstr, "</msgcount>") - InStr(outstr, "<msgcount>") - Len("<msgcount>"))
        End If
        Return netd
    End Function
    Public Function zhuangtai(ByVal outstr As String) As String
        Dim jieguo As String = ""
        ' A description of 成功 or 0 counts as success. Otherwise the text between the first
        ' errordescription tags is returned, and blank text becomes 失败.
        If InStr(outstr, "<errordescription>成功</errordescription>") > 0 Or InStr(outstr, "<errordescription>0</errordescription>") > 0 Then
            jieguo = "成功"
        Else
            Try
                ' With no tags, both InStr calls give 0. Mid then gets start 18 and length 0-0-18
                ' = -18, throws, and the Catch returns 失败.
                jieguo = Mid(outstr, InStr(outstr, "<errordescription>") + Len("<errordescription>"), InStr(outstr, "</errordescription>") - InStr(outstr, "<errordescription>") - Len("<errordescription>"))
                If Len(jieguo.Trim) <= 0 Then jieguo = "失败"
            Catch ex As Exception
                jieguo = "失败"

            End Try
        End If

        Return jieguo
    End Function

    ''' <summary>
    ''' Builds one SMS_SEND_HISTORY row as a Hashtable, then passes it to both CallaFen.Add and
    ''' MK.AddSQL.
    ''' </summary>
    Public Sub duanxingTongji(ByVal RECEIVE_MOBILE_NO As String, ByVal SMS_CONTENT As String, ByVal SMS_TYPE As String, ByVal OPERATOR_ID As String, ByVal zhuangtai As String)
        Dim mysms As CallaFen.CallaFen, smsht As Hashtable
        mysms = New CallaFen.CallaFen(MK.OleConn, "SMS_SEND_HISTORY")
        smsht = New Hashtable
        smsht.Add("RECEIVE_MOBILE_NO", RECEIVE_MOBILE_NO)
        smsht.Add("SEND_DATETIME", Now.ToString)
        ' MOBILE_NUM splits on ASCII commas, falling back to full-width commas when that gives one
        ' piece. "138,139" and "138，139" both give 2, and "138" gives 1.
        If RECEIVE_MOBILE_NO.Split(",").Length > 1 Then
            smsht.Add("MOBILE_NUM", RECEIVE_MOBILE_NO.Split(",").Length)
        Else
            If RECEIVE_MOBILE_NO.Split("，").Length > 1 Then
                smsht.Add("MOBILE_NUM", RECEIVE_MOBILE_NO.Split("，").Length)
            Else
                smsht.Add("MOBILE_NUM", RECEIVE_MOBILE_NO.Split(",").Length)
            End If
        End If
        ' SEND_NUM splits only on ASCII commas, so "138，139" gives 1 here while MOBILE_NUM is 2.
        smsht.Add("SEND_NUM", RECEIVE_MOBILE_NO.Split(",").Length)
        smsht.Add("SMS_CONTENT", SMS_CONTENT)
        ' Counts .NET characters, so ten Chinese characters count as 10.
        smsht.Add("SMS_CONTENT_LENGTH", SMS_CONTENT.Length)
        smsht.Add("SMS_TYPE", SMS_TYPE)
        smsht.Add("OPERATOR_ID", OPERATOR_ID)
        smsht.Add("Platform_Classification", "通过平台2(8)发送")
        smsht.Add("Send_Status", zhuangtai)
        mysms.Add(smsht)
        MK.AddSQL("SMS_SEND_HISTORY", smsht, "")
        smsht = Nothing
        mysms = Nothing
    End Sub

End Class
