' Wraps a remote SOAP web service so the program can call fourteen operations either blocking or
' in the background. Each operation has a blocking method that passes its arguments to the base
' class Invoke and casts the first returned value. Each also has two Async overloads that start
' the call through InvokeAsync and send completion through a cached callback to a private handler,
' which raises the matching Completed event. The constructor takes the endpoint from application
' settings. The Url and UseDefaultCredentials properties share one flag that decides whether
' moving the URL off a local host switches default credentials back off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.mb345
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding this proxy speaks. DebuggerStepThrough makes
    ''' the debugger step over these members rather than into them. DesignerCategory "code" keeps
    ''' the designer from opening the class as a component surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LinkWSSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class LinkWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds one cached SendOrPostCallback per operation, and the fields below follow the same
        ''' pattern. Each starts as Nothing and is filled on the first Async call for its operation,
        ''' so each delegate is allocated once per proxy instance and then reused.
        ''' </summary>
        Private WapSendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReportFailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BatchSendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdPwdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdRegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelSumOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UnRegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChargeUpOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ShowMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUpdateDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Is False while default credentials were switched on only because the constructor saw a
        ''' local endpoint, and True once a caller has chosen them or the endpoint was not local.
        ''' Only a False value lets the Url setter turn default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds a proxy aimed at the URL stored in application settings, and turns on default
        ''' credentials only when that URL is on a local host.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below, not the base property
            ' directly. Because the flag is still False at this point, the setter's check depends
            ' only on whether the base URL already counts as local.
            Me.Url = My.MySettings.Default.LORRIDEX_com_mb345_LinkWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Going through the shadowed UseDefaultCredentials property sets the flag to True,
                ' so the next line must run after it to reset the flag to False.
                Me.UseDefaultCredentials = true
                ' Resetting the flag marks the credential choice as automatic, which lets a later
                ' move to a non-local Url undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint, the flag is True from the start. Nothing in this class
                ' sets it back to False, so the Url setter never changes credentials for this
                ' instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property by name only, so code that holds this object through a
        ''' SoapHttpClientProtocol reference sets the base Url directly and skips the credential
        ''' check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. For example, a proxy built with a localhost
                ' endpoint on port 8080 (flag False, credentials on) that is then pointed at a
                ' remote host gets default credentials turned off. Pointing it at another local
                ' port leaves them on. Had the caller set UseDefaultCredentials itself, the flag
                ' would be True and nothing would change.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL is replaced only after the check, because the check reads the old
                ' value from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that every assignment can be recorded in the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as an explicit choice, even one that repeats the current
                ' value. After that, Url changes leave credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised from its operation's private handler when a background
        ''' call ends. Its arguments carry the results array, any error, the cancellation state and
        ''' the caller's userState.
        ''' </summary>
        Public Event WapSendCompleted As WapSendCompletedEventHandler
        
        Public Event GetReportFailCompleted As GetReportFailCompletedEventHandler
        
        Public Event BatchSendCompleted As BatchSendCompletedEventHandler
        
        Public Event RegCompleted As RegCompletedEventHandler
        
        Public Event UpdPwdCompleted As UpdPwdCompletedEventHandler
        
        Public Event UpdRegCompleted As UpdRegCompletedEventHandler
        
        Public Event SelSumCompleted As SelSumCompletedEventHandler
        
        Public Event SendCompleted As SendCompletedEventHandler
        
        Public Event GetCompleted As GetCompletedEventHandler
        
        Public Event UnRegCompleted As UnRegCompletedEventHandler
        
        Public Event ChargeUpCompleted As ChargeUpCompletedEventHandler
        
        Public Event ShowMessageCompleted As ShowMessageCompletedEventHandler
        
        Public Event GetVerCompleted As GetVerCompletedEventHandler
        
        Public Event GetUpdateDataCompleted As GetUpdateDataCompletedEventHandler
        
        ''' <summary>
        ''' The first argument is the SOAPAction header value. Literal use with Wrapped style sends
        ''' the parameters as child elements of one element named after the operation, in the
        ''' request namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/WapSend", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WapSend(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal WebSite As String, ByVal Title As String, ByVal cell As String) As Integer
            ' Invoke blocks until the response arrives. It finds this method's SOAP attribute by
            ' the name string, so the string must match the method name. It serializes the array
            ' by position, so the array order must match the parameter list. A SOAP fault from the
            ' server surfaces as a SoapException.
            Dim results() As Object = Me.Invoke("WapSend", New Object() {CorpID, Pwd, Mobile, WebSite, Title, cell})
            ' Element 0 of the results array holds the service's return value. This class does not
            ' interpret the Integer status.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. CancelAsync therefore has no
        ''' distinct token to single out this call.
        ''' </summary>
        Public Overloads Sub WapSendAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal WebSite As String, ByVal Title As String, ByVal cell As String)
            Me.WapSendAsync(CorpID, Pwd, Mobile, WebSite, Title, cell, Nothing)
        End Sub
        
        Public Overloads Sub WapSendAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal WebSite As String, ByVal Title As String, ByVal cell As String, ByVal userState As Object)
            ' The delegate is created only on the first Async call and is reused afterwards.
            If (Me.WapSendOperationCompleted Is Nothing) Then
                Me.WapSendOperationCompleted = AddressOf Me.OnWapSendOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class calls the cached callback when the call
            ' finishes, passing an InvokeCompletedEventArgs.
            Me.InvokeAsync("WapSend", New Object() {CorpID, Pwd, Mobile, WebSite, Title, cell}, Me.WapSendOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs as the InvokeAsync callback for WapSend and turns the base completion data into the
        ''' typed event.
        ''' </summary>
        Private Sub OnWapSendOperationCompleted(ByVal arg As Object)
            ' WapSendCompletedEvent is the hidden delegate field that Visual Basic creates for the
            ' WapSendCompleted event. It is Nothing when no handler is attached, in which case the
            ' arguments are not built and nothing is raised.
            If (Not (Me.WapSendCompletedEvent) Is Nothing) Then
                ' The callback parameter is typed Object, so it is cast back to the
                ' InvokeCompletedEventArgs that InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the results array, error, cancelled flag and userState unchanged to the
                ' typed arguments object, and leaves the reading of the result to that class.
                RaiseEvent WapSendCompleted(Me, New WapSendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetReportFail returns a String rather than a status code, and it takes only the CorpID,
        ''' Pwd and cell values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReportFail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportFail(ByVal CorpID As String, ByVal Pwd As String, ByVal cell As String) As String
            ' The three-element array must stay in the order CorpID, Pwd, cell to match the
            ' parameter list that the Invoke name lookup finds.
            Dim results() As Object = Me.Invoke("GetReportFail", New Object() {CorpID, Pwd, cell})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetReportFailAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal cell As String)
            Me.GetReportFailAsync(CorpID, Pwd, cell, Nothing)
        End Sub
        
        Public Overloads Sub GetReportFailAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal cell As String, ByVal userState As Object)
            If (Me.GetReportFailOperationCompleted Is Nothing) Then
                Me.GetReportFailOperationCompleted = AddressOf Me.OnGetReportFailOperationCompleted
            End If
            ' Uses its own cached callback, so completions of this operation are never routed to
            ' another operation's event.
            Me.InvokeAsync("GetReportFail", New Object() {CorpID, Pwd, cell}, Me.GetReportFailOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReportFailOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReportFailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReportFailCompleted(Me, New GetReportFailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BatchSend has the same six-parameter shape as Send but its own SOAP action. SendTime
        ''' travels as a plain string, and this proxy applies no date formatting to it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BatchSend", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BatchSend(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal Content As String, ByVal Cell As String, ByVal SendTime As String) As Integer
            ' Content and SendTime are forwarded exactly as given, with no checks on length or
            ' format here.
            Dim results() As Object = Me.Invoke("BatchSend", New Object() {CorpID, Pwd, Mobile, Content, Cell, SendTime})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub BatchSendAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal Content As String, ByVal Cell As String, ByVal SendTime As String)
            Me.BatchSendAsync(CorpID, Pwd, Mobile, Content, Cell, SendTime, Nothing)
        End Sub
        
        Public Overloads Sub BatchSendAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal Content As String, ByVal Cell As String, ByVal SendTime As String, ByVal userState As Object)
            If (Me.BatchSendOperationCompleted Is Nothing) Then
                Me.BatchSendOperationCompleted = AddressOf Me.OnBatchSendOperationCompleted
            End If
            Me.InvokeAsync("BatchSend", New Object() {CorpID, Pwd, Mobile, Content, Cell, SendTime}, Me.BatchSendOperationCompleted, userState)
        End Sub
        
        Private Sub OnBatchSendOperationCompleted(ByVal arg As Object)
            If (Not (Me.BatchSendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BatchSendCompleted(Me, New BatchSendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reg takes eight string parameters, the longest argument list in this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Reg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Reg(ByVal CorpID As String, ByVal Pwd As String, ByVal CorpName As String, ByVal LinkMan As String, ByVal Tel As String, ByVal Mobile As String, ByVal Email As String, ByVal Memo As String) As Integer
            ' All eight values go into the array in declaration order. Reordering them would bind
            ' values to the wrong XML elements.
            Dim results() As Object = Me.Invoke("Reg", New Object() {CorpID, Pwd, CorpName, LinkMan, Tel, Mobile, Email, Memo})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub RegAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal CorpName As String, ByVal LinkMan As String, ByVal Tel As String, ByVal Mobile As String, ByVal Email As String, ByVal Memo As String)
            Me.RegAsync(CorpID, Pwd, CorpName, LinkMan, Tel, Mobile, Email, Memo, Nothing)
        End Sub
        
        Public Overloads Sub RegAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal CorpName As String, ByVal LinkMan As String, ByVal Tel As String, ByVal Mobile As String, ByVal Email As String, ByVal Memo As String, ByVal userState As Object)
            If (Me.RegOperationCompleted Is Nothing) Then
                Me.RegOperationCompleted = AddressOf Me.OnRegOperationCompleted
            End If
            ' The background form builds the same eight-element array, so the two paths must be
            ' changed together.
            Me.InvokeAsync("Reg", New Object() {CorpID, Pwd, CorpName, LinkMan, Tel, Mobile, Email, Memo}, Me.RegOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegCompleted(Me, New RegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdPwd forwards both the Pwd and the NewPwd strings and returns an Integer status.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdPwd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdPwd(ByVal CorpID As String, ByVal Pwd As String, ByVal NewPwd As String) As Integer
            ' Pwd and NewPwd are adjacent strings of the same type, so swapping them would still
            ' compile but send the values under the wrong element names.
            Dim results() As Object = Me.Invoke("UpdPwd", New Object() {CorpID, Pwd, NewPwd})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdPwdAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal NewPwd As String)
            Me.UpdPwdAsync(CorpID, Pwd, NewPwd, Nothing)
        End Sub
        
        Public Overloads Sub UpdPwdAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal NewPwd As String, ByVal userState As Object)
            If (Me.UpdPwdOperationCompleted Is Nothing) Then
                Me.UpdPwdOperationCompleted = AddressOf Me.OnUpdPwdOperationCompleted
            End If
            Me.InvokeAsync("UpdPwd", New Object() {CorpID, Pwd, NewPwd}, Me.UpdPwdOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdPwdOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdPwdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdPwdCompleted(Me, New UpdPwdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdReg repeats Reg's eight-parameter list under a separate SOAP action, so the server
        ''' tells the two calls apart only by action and wrapper name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdReg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdReg(ByVal CorpID As String, ByVal Pwd As String, ByVal CorpName As String, ByVal LinkMan As String, ByVal Tel As String, ByVal Mobile As String, ByVal Email As String, ByVal Memo As String) As Integer
            ' Uses the same element order as Reg.
            Dim results() As Object = Me.Invoke("UpdReg", New Object() {CorpID, Pwd, CorpName, LinkMan, Tel, Mobile, Email, Memo})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UpdRegAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal CorpName As String, ByVal LinkMan As String, ByVal Tel As String, ByVal Mobile As String, ByVal Email As String, ByVal Memo As String)
            Me.UpdRegAsync(CorpID, Pwd, CorpName, LinkMan, Tel, Mobile, Email, Memo, Nothing)
        End Sub
        
        Public Overloads Sub UpdRegAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal CorpName As String, ByVal LinkMan As String, ByVal Tel As String, ByVal Mobile As String, ByVal Email As String, ByVal Memo As String, ByVal userState As Object)
            If (Me.UpdRegOperationCompleted Is Nothing) Then
                Me.UpdRegOperationCompleted = AddressOf Me.OnUpdRegOperationCompleted
            End If
            Me.InvokeAsync("UpdReg", New Object() {CorpID, Pwd, CorpName, LinkMan, Tel, Mobile, Email, Memo}, Me.UpdRegOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdRegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdRegCompleted(Me, New UpdRegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SelSum sends only CorpID and Pwd and returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SelSum", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelSum(ByVal CorpID As String, ByVal Pwd As String) As Integer
            Dim results() As Object = Me.Invoke("SelSum", New Object() {CorpID, Pwd})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SelSumAsync(ByVal CorpID As String, ByVal Pwd As String)
            Me.SelSumAsync(CorpID, Pwd, Nothing)
        End Sub
        
        Public Overloads Sub SelSumAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.SelSumOperationCompleted Is Nothing) Then
                Me.SelSumOperationCompleted = AddressOf Me.OnSelSumOperationCompleted
            End If
            ' The two-element array matches the short parameter list used by SelSum, Get, UnReg
            ' and ShowMessage.
            Me.InvokeAsync("SelSum", New Object() {CorpID, Pwd}, Me.SelSumOperationCompleted, userState)
        End Sub
        
        Private Sub OnSelSumOperationCompleted(ByVal arg As Object)
            If (Not (Me.SelSumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SelSumCompleted(Me, New SelSumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Send has the same parameters as BatchSend but is dispatched to the Send action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Send", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Send(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal Content As String, ByVal Cell As String, ByVal SendTime As String) As Integer
            ' results(0) is cast to Integer, so a reply that does not convert to an Integer fails
            ' here instead of returning a value.
            Dim results() As Object = Me.Invoke("Send", New Object() {CorpID, Pwd, Mobile, Content, Cell, SendTime})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SendAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal Content As String, ByVal Cell As String, ByVal SendTime As String)
            Me.SendAsync(CorpID, Pwd, Mobile, Content, Cell, SendTime, Nothing)
        End Sub
        
        Public Overloads Sub SendAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal Mobile As String, ByVal Content As String, ByVal Cell As String, ByVal SendTime As String, ByVal userState As Object)
            If (Me.SendOperationCompleted Is Nothing) Then
                Me.SendOperationCompleted = AddressOf Me.OnSendOperationCompleted
            End If
            Me.InvokeAsync("Send", New Object() {CorpID, Pwd, Mobile, Content, Cell, SendTime}, Me.SendOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendCompleted(Me, New SendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Brackets are needed because Get is a Visual Basic keyword. The name on the wire is still
        ''' Get.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Get", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function [Get](ByVal CorpID As String, ByVal Pwd As String) As String
            ' The string "Get" passed to Invoke must match the method name without brackets.
            Dim results() As Object = Me.Invoke("Get", New Object() {CorpID, Pwd})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' GetAsync needs no brackets because only the bare word Get is reserved.
        ''' </summary>
        Public Overloads Sub GetAsync(ByVal CorpID As String, ByVal Pwd As String)
            Me.GetAsync(CorpID, Pwd, Nothing)
        End Sub
        
        Public Overloads Sub GetAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.GetOperationCompleted Is Nothing) Then
                Me.GetOperationCompleted = AddressOf Me.OnGetOperationCompleted
            End If
            Me.InvokeAsync("Get", New Object() {CorpID, Pwd}, Me.GetOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCompleted(Me, New GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UnReg takes only CorpID and Pwd and returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UnReg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnReg(ByVal CorpID As String, ByVal Pwd As String) As Integer
            Dim results() As Object = Me.Invoke("UnReg", New Object() {CorpID, Pwd})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UnRegAsync(ByVal CorpID As String, ByVal Pwd As String)
            Me.UnRegAsync(CorpID, Pwd, Nothing)
        End Sub
        
        Public Overloads Sub UnRegAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.UnRegOperationCompleted Is Nothing) Then
                Me.UnRegOperationCompleted = AddressOf Me.OnUnRegOperationCompleted
            End If
            Me.InvokeAsync("UnReg", New Object() {CorpID, Pwd}, Me.UnRegOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.UnRegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UnRegCompleted(Me, New UnRegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ChargeUp forwards CardNo and CardPwd alongside CorpID and Pwd as four positional values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChargeUp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChargeUp(ByVal CorpID As String, ByVal Pwd As String, ByVal CardNo As String, ByVal CardPwd As String) As Integer
            ' The order is CorpID, Pwd, CardNo, CardPwd. Both pairs are plain strings, so a swap
            ' would still compile.
            Dim results() As Object = Me.Invoke("ChargeUp", New Object() {CorpID, Pwd, CardNo, CardPwd})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ChargeUpAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal CardNo As String, ByVal CardPwd As String)
            Me.ChargeUpAsync(CorpID, Pwd, CardNo, CardPwd, Nothing)
        End Sub
        
        Public Overloads Sub ChargeUpAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal CardNo As String, ByVal CardPwd As String, ByVal userState As Object)
            If (Me.ChargeUpOperationCompleted Is Nothing) Then
                Me.ChargeUpOperationCompleted = AddressOf Me.OnChargeUpOperationCompleted
            End If
            Me.InvokeAsync("ChargeUp", New Object() {CorpID, Pwd, CardNo, CardPwd}, Me.ChargeUpOperationCompleted, userState)
        End Sub
        
        Private Sub OnChargeUpOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChargeUpCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ChargeUpCompleted(Me, New ChargeUpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ShowMessage returns a String and sends only CorpID and Pwd.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ShowMessage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShowMessage(ByVal CorpID As String, ByVal Pwd As String) As String
            Dim results() As Object = Me.Invoke("ShowMessage", New Object() {CorpID, Pwd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ShowMessageAsync(ByVal CorpID As String, ByVal Pwd As String)
            Me.ShowMessageAsync(CorpID, Pwd, Nothing)
        End Sub
        
        Public Overloads Sub ShowMessageAsync(ByVal CorpID As String, ByVal Pwd As String, ByVal userState As Object)
            If (Me.ShowMessageOperationCompleted Is Nothing) Then
                Me.ShowMessageOperationCompleted = AddressOf Me.OnShowMessageOperationCompleted
            End If
            Me.InvokeAsync("ShowMessage", New Object() {CorpID, Pwd}, Me.ShowMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnShowMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.ShowMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ShowMessageCompleted(Me, New ShowMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetVer and GetUpdateData send no CorpID or Pwd, only the single Ver string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetVer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVer(ByVal Ver As String) As String
            ' The one-element array carries only Ver.
            Dim results() As Object = Me.Invoke("GetVer", New Object() {Ver})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetVerAsync(ByVal Ver As String)
            Me.GetVerAsync(Ver, Nothing)
        End Sub
        
        Public Overloads Sub GetVerAsync(ByVal Ver As String, ByVal userState As Object)
            If (Me.GetVerOperationCompleted Is Nothing) Then
                Me.GetVerOperationCompleted = AddressOf Me.OnGetVerOperationCompleted
            End If
            Me.InvokeAsync("GetVer", New Object() {Ver}, Me.GetVerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVerCompleted(Me, New GetVerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetUpdateData returns the response content as a raw XmlNode rather than a typed object,
        ''' so callers must walk the XML themselves.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUpdateData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateData(ByVal Ver As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("GetUpdateData", New Object() {Ver})
            ' The cast succeeds only if the deserialized value is an XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetUpdateDataAsync(ByVal Ver As String)
            Me.GetUpdateDataAsync(Ver, Nothing)
        End Sub
        
        Public Overloads Sub GetUpdateDataAsync(ByVal Ver As String, ByVal userState As Object)
            If (Me.GetUpdateDataOperationCompleted Is Nothing) Then
                Me.GetUpdateDataOperationCompleted = AddressOf Me.OnGetUpdateDataOperationCompleted
            End If
            ' The background form delivers the same XmlNode inside the results array of the
            ' Completed event arguments.
            Me.InvokeAsync("GetUpdateData", New Object() {Ver}, Me.GetUpdateDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion for GetUpdateData the same way the other handlers do, and skips
        ''' building arguments when no listener is attached.
        ''' </summary>
        Private Sub OnGetUpdateDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdateDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdateDataCompleted(Me, New GetUpdateDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base CancelAsync, which targets the pending background call started with
        ''' the same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for a URL whose host is localhost (in any letter case) and whose port
        ''' is 1024 or higher. Both the constructor and the Url setter use this test to decide on
        ''' default credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL, or one that is the String.Empty instance, counts as not local and is
            ' never parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Constructing a Uri from a relative or malformed string throws UriFormatException, so
            ' a bad setting fails in the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' For example, host localhost on port 8080 gives True. The same host on the default
            ' port 80 gives False because 80 is below 1024, and a named remote host gives False
            ' whatever its port.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
