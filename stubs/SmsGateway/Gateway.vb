' Stand-in for the servers the program talks to over HTTP: the SMS gateway (the SOAP service that 009's
' com.mb345.LinkWS calls at /LinkWS.asmx, and the HTTP API /Api/BayouSmsApiEx.aspx that bayouduanxing posts to)
' and the update server (any other path is a file from the folder given as the first argument).
' One HttpListener answers the addresses listed in SmsGateway.ini, which also holds the accounts it knows.
' Every message sent is kept in SmsGateway.sent.txt (time, account, number, text; one line a number) and each
' account's balance, which each message lowers by one, in SmsGateway.balance.txt, both beside the exe.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web
Imports System.Xml

Module Gateway
    ' Answers of Send/BatchSend (the callers take >= 0 as sent) and of SelSum (the callers take > 0 as the balance).
    Const Sent As Integer = 0
    Const BadAccount As Integer = -1
    Const NothingToSend As Integer = -2
    Const BalanceTooLow As Integer = -3

    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const ServiceNs As String = "http://tempuri.org/"

    Private ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly SentFile As String = Path.Combine(Here, "SmsGateway.sent.txt")
    Private ReadOnly BalanceFile As String = Path.Combine(Here, "SmsGateway.balance.txt")
    Private ReadOnly Gb2312 As Encoding = Encoding.GetEncoding("GB2312")
    Private ReadOnly Passwords As New Dictionary(Of String, String)
    Private ReadOnly Balances As New Dictionary(Of String, Integer)
    Private FileRoot As String

    Sub Main(ByVal args() As String)
        FileRoot = Path.GetFullPath(If(args.Length > 0, args(0), Here))
        Dim listener As New HttpListener
        For Each line As String In File.ReadAllLines(Path.Combine(Here, "SmsGateway.ini"))
            Dim kv() As String = line.Split(New Char() {"="c}, 2)
            If line.StartsWith("#") OrElse kv.Length < 2 Then Continue For
            Select Case kv(0).Trim
                Case "listen"
                    listener.Prefixes.Add(kv(1).Trim)
                Case "account"
                    Dim f() As String = kv(1).Split(","c)
                    Passwords(f(0).Trim) = f(1).Trim
                    Balances(f(0).Trim) = CInt(f(2))
            End Select
        Next
        If File.Exists(BalanceFile) Then
            For Each line As String In File.ReadAllLines(BalanceFile)
                Dim kv() As String = line.Split("="c)
                If Balances.ContainsKey(kv(0)) Then Balances(kv(0)) = CInt(kv(1))
            Next
        End If
        listener.Start()
        Console.WriteLine("SmsGateway answers " & String.Join(" ", listener.Prefixes) & ", files from " & FileRoot)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString)
                context.Response.StatusCode = 500
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        Console.WriteLine(Now.ToString("s") & " " & request.HttpMethod & " " & request.Url.ToString)
        Select Case request.Url.AbsolutePath.ToLowerInvariant
            Case "/api/bayousmsapiex.aspx"
                ' The form is GB2312 text; the message field is URL-encoded twice by the caller.
                Dim form As New Dictionary(Of String, String)
                Using reader As New StreamReader(request.InputStream, Gb2312)
                    For Each pair As String In reader.ReadToEnd.Split("&"c)
                        Dim kv() As String = pair.Split(New Char() {"="c}, 2)
                        form(kv(0)) = If(kv.Length > 1, HttpUtility.UrlDecode(kv(1), Gb2312), "")
                    Next
                End Using
                Reply(context.Response, "text/xml; charset=gb2312", Gb2312, HttpApi(form))
            Case "/linkws.asmx"
                Dim envelope As New XmlDocument
                envelope.Load(request.InputStream)
                Reply(context.Response, "text/xml; charset=utf-8", New UTF8Encoding(False), SoapCall(envelope))
            Case Else
                ServeFile(context)
        End Select
    End Sub

    ''' <summary>The SOAP operations the callers use (Send, BatchSend, SelSum); one Integer answer each.</summary>
    Private Function SoapCall(ByVal envelope As XmlDocument) As String
        Dim ns As New XmlNamespaceManager(envelope.NameTable)
        ns.AddNamespace("soap", SoapNs)
        ns.AddNamespace("ws", ServiceNs)
        Dim operation As XmlElement = CType(envelope.SelectSingleNode("/soap:Envelope/soap:Body/ws:*", ns), XmlElement)
        Dim arg = Function(name As String) If(operation(name, ServiceNs) Is Nothing, "", operation(name, ServiceNs).InnerText)
        If Array.IndexOf(New String() {"Send", "BatchSend", "SelSum"}, operation.LocalName) < 0 Then
            Throw New NotSupportedException("no operation " & operation.LocalName)
        End If
        Dim account As String = arg("CorpID")
        Dim result As Integer
        If Not Passwords.ContainsKey(account) OrElse Passwords(account) <> arg("Pwd") Then
            result = BadAccount
        ElseIf operation.LocalName = "SelSum" Then
            result = Balances(account)
        Else
            result = SendAll(account, arg("Mobile"), arg("Content"))
        End If
        Return String.Format("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""{0}""><soap:Body>" &
                             "<{2}Response xmlns=""{1}""><{2}Result>{3}</{2}Result></{2}Response></soap:Body></soap:Envelope>",
                             SoapNs, ServiceNs, operation.LocalName, result)
    End Function

    ''' <summary>The HTTP API's login, sendsms and getreply; the callers read errorcode, errordescription and msgcount (the balance).</summary>
    Private Function HttpApi(ByVal form As Dictionary(Of String, String)) As String
        Dim field = Function(name As String) If(form.ContainsKey(name), form(name), "")
        Dim account As String = field("username")
        Dim code As Integer = Sent
        If Not Passwords.ContainsKey(account) OrElse Not String.Equals(Md5(Passwords(account)), field("password"), StringComparison.OrdinalIgnoreCase) Then
            code = BadAccount
        ElseIf field("func") = "sendsms" Then
            code = SendAll(account, field("mobiles"), HttpUtility.UrlDecode(field("message"), Gb2312))
        ElseIf field("func") <> "login" AndAlso field("func") <> "getreply" Then
            Throw New NotSupportedException("no func " & field("func"))
        End If
        Dim description As String = "成功"
        Select Case code
            Case BadAccount : description = "用户名或密码错误"
            Case NothingToSend : description = "号码或内容为空"
            Case BalanceTooLow : description = "余额不足"
        End Select
        Return String.Format("<response><errorcode>{0}</errorcode><errordescription>{1}</errordescription><msgcount>{2}</msgcount></response>",
                             code, description, If(code = BadAccount, 0, Balances(account)))
    End Function

    ''' <summary>Keeps the text once for each number (commas separate them) and lowers the balance by one each.</summary>
    Private Function SendAll(ByVal account As String, ByVal mobiles As String, ByVal text As String) As Integer
        Dim numbers() As String = mobiles.Split(New Char() {","c, "，"c}, StringSplitOptions.RemoveEmptyEntries)
        If numbers.Length = 0 OrElse text = "" Then Return NothingToSend
        If numbers.Length > Balances(account) Then Return BalanceTooLow
        Dim kept As String = text.Replace("\", "\\").Replace(vbCr, "\r").Replace(vbLf, "\n").Replace(vbTab, "\t")
        Dim lines As New List(Of String)
        For Each number As String In numbers
            lines.Add(String.Join(vbTab, Now.ToString("yyyy-MM-dd HH:mm:ss"), account, number.Trim, kept))
        Next
        File.AppendAllLines(SentFile, lines, New UTF8Encoding(False))
        Balances(account) -= numbers.Length
        File.WriteAllLines(BalanceFile, Balances.Select(Function(b) b.Key & "=" & b.Value))
        Return Sent
    End Function

    Private Function Md5(ByVal text As String) As String
        Using hasher = System.Security.Cryptography.MD5.Create()
            Return String.Concat(hasher.ComputeHash(Gb2312.GetBytes(text)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    Private Sub ServeFile(ByVal context As HttpListenerContext)
        Dim name As String = Path.GetFullPath(Path.Combine(FileRoot, Uri.UnescapeDataString(context.Request.Url.AbsolutePath).TrimStart("/"c)))
        If Not name.StartsWith(FileRoot) OrElse Not File.Exists(name) Then
            context.Response.StatusCode = 404
            Return
        End If
        Dim data() As Byte = File.ReadAllBytes(name)
        context.Response.ContentType = "application/octet-stream"
        context.Response.ContentLength64 = data.Length
        context.Response.OutputStream.Write(data, 0, data.Length)
    End Sub

    Private Sub Reply(ByVal response As HttpListenerResponse, ByVal contentType As String, ByVal encoding As Encoding, ByVal text As String)
        Dim data() As Byte = encoding.GetBytes(text)
        response.ContentType = contentType
        response.ContentLength64 = data.Length
        response.OutputStream.Write(data, 0, data.Length)
    End Sub
End Module
