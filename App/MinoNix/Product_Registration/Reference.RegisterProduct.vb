' Client proxy for a remote SOAP service that handles product registration, licensing and key
' checks over HTTP, built on SoapHttpClientProtocol. Each remote operation comes in three calling
' styles: a blocking call, a Begin/End pair, and an XxxAsync call that reports back through a
' matching XxxCompleted event. Every style passes the operation name and a positional argument
' array to the base class. The base class reads the SOAP settings from the blocking method of that
' name, serializes the request, sends it to Url and returns the reply values, with the return
' value in the first slot. The event-based path uses one callback per operation, created on first
' use and posted back when the reply, a failure or a cancellation arrives. Url and
' UseDefaultCredentials are shadowed so that credentials turned on automatically for a localhost
' endpoint are turned off again when the proxy is pointed elsewhere, unless the caller set them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MinoNix.Product_Registration
    
    ''' <summary>
    ''' Binds the class to the named SOAP binding and its XML namespace. DebuggerStepThrough makes
    ''' the debugger step over these members, and the DesignerCategory value keeps design tools from
    ''' opening the class as a visual component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RegisterProductSoap", [Namespace]:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class RegisterProduct
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate handed to the base class by Register_VersionAsync. It stays Nothing
        ''' until the first such call creates it and is reused by every later call on this instance.
        ''' Each OperationCompleted field below follows the same rule for its own operation.
        ''' </summary>
        Private Register_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Send_MessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRegistrationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterPocketOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterDesktopOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterMobileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LicenseDesktopOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LicenseMobileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LicenseKeyExpandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerifyLicenseKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerifyMobileKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local
        ''' endpoint; while it is False, the Url setter may switch them off again. The constructor
        ''' sets it, and any assignment through the shadowed UseDefaultCredentials forces it to
        ''' True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            ' The base constructor runs first, so MyBase.Url is still unset when the shadowed Url
            ' setter below reads it. IsLocalFileSystemWebService returns False for it, and the
            ' setter's reset condition cannot fire.
            MyBase.New
            ' Goes through the shadowed setter, not the base property. The host of this default
            ' endpoint is not localhost, so the check below takes the Else branch.
            Me.Url = "http://www.minonix.net/Register/RegisterProduct.asmx"
            ' A localhost endpoint on port 1024 or above gets the default credentials of the
            ' current security context without the caller asking for them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment passes through the shadowed setter, which sets the flag to True
                ' as a side effect.
                Me.UseDefaultCredentials = true
                ' Must come after the line above, which has just set the flag to True; resetting
                ' it here marks the credentials as automatic rather than chosen by the caller.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint leaves UseDefaultCredentials at the base class value and
                ' treats that value as the caller's choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing endpoints can undo credentials that were only
        ''' turned on for a local endpoint.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are turned off only when all three hold: the current endpoint is
                ' local, the credentials were set automatically, and the new endpoint is not
                ' local. AndAlso stops at the first False, so value is parsed as a Uri only when
                ' the first two hold. Example: moving from localhost port 8080 to a remote host
                ' clears the credentials, while moving to localhost port 9000 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned after the check because the check has to read the old endpoint from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only so that writes can be recorded as the caller's choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the value already in place, marks the setting as
                ' explicit, so later Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each XxxCompleted event is raised once per XxxAsync call, when its reply, failure or
        ''' cancellation comes back. A failure arrives in the args' Error property instead of being
        ''' thrown. The userState given to the call comes back in the args so handlers can tell
        ''' concurrent calls apart.
        ''' </summary>
        Public Event Register_VersionCompleted As Register_VersionCompletedEventHandler
        
        Public Event Send_MessageCompleted As Send_MessageCompletedEventHandler
        
        Public Event PingCompleted As PingCompletedEventHandler
        
        Public Event GetRegistrationsCompleted As GetRegistrationsCompletedEventHandler
        
        Public Event RegisterPocketCompleted As RegisterPocketCompletedEventHandler
        
        Public Event RegisterDesktopCompleted As RegisterDesktopCompletedEventHandler
        
        Public Event RegisterMobileCompleted As RegisterMobileCompletedEventHandler
        
        Public Event LicenseDesktopCompleted As LicenseDesktopCompletedEventHandler
        
        Public Event LicenseMobileCompleted As LicenseMobileCompletedEventHandler
        
        Public Event LicenseKeyExpandCompleted As LicenseKeyExpandCompletedEventHandler
        
        Public Event VerifyLicenseKeyCompleted As VerifyLicenseKeyCompletedEventHandler
        
        Public Event VerifyMobileKeyCompleted As VerifyMobileKeyCompletedEventHandler
        
        ''' <summary>
        ''' The first argument is the SOAPAction header value. Literal use with Wrapped style puts
        ''' the arguments inside one element named after the operation in RequestNamespace, and
        ''' expects the reply wrapped the same way in ResponseNamespace. The Begin and Async
        ''' variants pass the name "Register_Version" as a string, so the base class uses these same
        ''' settings for them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/Register_Version", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Register_Version() As String
            ' Invoke blocks until the reply arrives and throws on a SOAP fault or a transport
            ' error. New Object(-1) {} is an array with no elements, matching an operation without
            ' parameters.
            Dim results() As Object = Me.Invoke("Register_Version", New Object(-1) {})
            ' results(0) is the operation's return value; out parameters, if there were any, would
            ' follow it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The callback is invoked when it finishes, and
        ''' asyncState comes back as the IAsyncResult's AsyncState. The reply is read only through
        ''' EndRegister_Version.
        ''' </summary>
        Public Function BeginRegister_Version(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Register_Version", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Needs the IAsyncResult returned by BeginRegister_Version. EndInvoke waits if the call is
        ''' still running and rethrows any failure here rather than in the Begin call.
        ''' </summary>
        Public Function EndRegister_Version(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so all calls made through this overload share the same key
        ''' in the base class.
        ''' </summary>
        Public Overloads Sub Register_VersionAsync()
            Me.Register_VersionAsync(Nothing)
        End Sub
        
        Public Overloads Sub Register_VersionAsync(ByVal userState As Object)
            ' Lazy creation avoids building a new delegate for each call, and each call after the
            ' first uses the same instance.
            If (Me.Register_VersionOperationCompleted Is Nothing) Then
                Me.Register_VersionOperationCompleted = AddressOf Me.OnRegister_VersionOperationCompleted
            End If
            ' The base class keys pending calls by userState, which CancelAsync uses to find the
            ' call. Starting a call while another with the same userState, including Nothing, is
            ' still pending is rejected.
            Me.InvokeAsync("Register_Version", New Object(-1) {}, Me.Register_VersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class posts the completion back; arg is the InvokeCompletedEventArgs
        ''' it supplies.
        ''' </summary>
        Private Sub OnRegister_VersionOperationCompleted(ByVal arg As Object)
            ' Register_VersionCompletedEvent is the backing field Visual Basic creates for the
            ' event. When no handler is attached, the cast and the event args are skipped.
            If (Not (Me.Register_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the reply values. Error, Cancelled and UserState are passed
                ' through unchanged so handlers see why the call ended.
                RaiseEvent Register_VersionCompleted(Me, New Register_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding settings as the other operations; only the SOAPAction and the wrapper
        ''' element name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/Send_Message", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Send_Message(ByVal Subject As String, ByVal TextBody As String)
            ' Send_Message returns nothing, so the value array from Invoke is not read. A fault or
            ' a transport error still throws here.
            Me.Invoke("Send_Message", New Object() {Subject, TextBody})
        End Sub
        
        ''' <summary>
        ''' Arguments go in array order Subject, TextBody. The base class maps the array by position
        ''' onto the parameters of the Send_Message method, so the order must match that signature.
        ''' </summary>
        Public Function BeginSend_Message(ByVal Subject As String, ByVal TextBody As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Send_Message", New Object() {Subject, TextBody}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Has no value to return, but still has to be called to wait for the call and surface any
        ''' failure.
        ''' </summary>
        Public Sub EndSend_Message(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub Send_MessageAsync(ByVal Subject As String, ByVal TextBody As String)
            Me.Send_MessageAsync(Subject, TextBody, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback and userState rules as Register_VersionAsync.
        ''' </summary>
        Public Overloads Sub Send_MessageAsync(ByVal Subject As String, ByVal TextBody As String, ByVal userState As Object)
            If (Me.Send_MessageOperationCompleted Is Nothing) Then
                Me.Send_MessageOperationCompleted = AddressOf Me.OnSend_MessageOperationCompleted
            End If
            Me.InvokeAsync("Send_Message", New Object() {Subject, TextBody}, Me.Send_MessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnSend_MessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.Send_MessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses plain AsyncCompletedEventArgs because there is no result; Results is
                ' dropped and only Error, Cancelled and UserState reach the handler.
                RaiseEvent Send_MessageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/Ping", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Ping() As String
            ' Takes no arguments, like Register_Version. CType leaves a Nothing reply as Nothing
            ' rather than converting it to an empty string.
            Dim results() As Object = Me.Invoke("Ping", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin/End pair for Ping; the string is read in EndPing.
        ''' </summary>
        Public Function BeginPing(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Ping", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke rethrows any failure from the call, so errors from BeginPing appear here.
        ''' </summary>
        Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PingAsync()
            Me.PingAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Calls started before the first completion already share the delegate, because it is
        ''' created once per proxy instance on the first call.
        ''' </summary>
        Public Overloads Sub PingAsync(ByVal userState As Object)
            If (Me.PingOperationCompleted Is Nothing) Then
                Me.PingOperationCompleted = AddressOf Me.OnPingOperationCompleted
            End If
            Me.InvokeAsync("Ping", New Object(-1) {}, Me.PingOperationCompleted, userState)
        End Sub
        
        Private Sub OnPingOperationCompleted(ByVal arg As Object)
            ' Skips building PingCompletedEventArgs when nobody listens.
            If (Not (Me.PingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PingCompleted(Me, New PingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapper element GetRegistrations in the request namespace holds Password, Startdate and
        ''' EndDate as child elements, named after the parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/GetRegistrations", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRegistrations(ByVal Password As String, ByVal Startdate As Date, ByVal EndDate As String) As String
            ' Startdate is a Date and is serialized as an XML dateTime. EndDate is a String and is
            ' sent as text exactly as passed, so its format is the caller's to supply. Password
            ' travels in the message body like the other arguments.
            Dim results() As Object = Me.Invoke("GetRegistrations", New Object() {Password, Startdate, EndDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same argument array as the blocking call; the arguments and their order must stay in
        ''' step with it.
        ''' </summary>
        Public Function BeginGetRegistrations(ByVal Password As String, ByVal Startdate As Date, ByVal EndDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetRegistrations", New Object() {Password, Startdate, EndDate}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the reply string; a failure during the call is rethrown here.
        ''' </summary>
        Public Function EndGetRegistrations(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetRegistrationsAsync(ByVal Password As String, ByVal Startdate As Date, ByVal EndDate As String)
            Me.GetRegistrationsAsync(Password, Startdate, EndDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Three arguments plus userState; the array mirrors the GetRegistrations parameter list.
        ''' </summary>
        Public Overloads Sub GetRegistrationsAsync(ByVal Password As String, ByVal Startdate As Date, ByVal EndDate As String, ByVal userState As Object)
            If (Me.GetRegistrationsOperationCompleted Is Nothing) Then
                Me.GetRegistrationsOperationCompleted = AddressOf Me.OnGetRegistrationsOperationCompleted
            End If
            Me.InvokeAsync("GetRegistrations", New Object() {Password, Startdate, EndDate}, Me.GetRegistrationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRegistrationsOperationCompleted(ByVal arg As Object)
            ' Raises GetRegistrationsCompleted only when a handler is attached.
            If (Not (Me.GetRegistrationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRegistrationsCompleted(Me, New GetRegistrationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven string arguments wrapped in a RegisterPocket element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/RegisterPocket", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterPocket(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String) As String
            ' Array order Name, Company, Email, Source, DownloadSite, Version, Comments must match
            ' the parameter order of RegisterPocket, because the base class maps the values by
            ' position.
            Dim results() As Object = Me.Invoke("RegisterPocket", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin variant; the argument array is the same and must stay identical to the blocking
        ''' call.
        ''' </summary>
        Public Function BeginRegisterPocket(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterPocket", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments}, callback, asyncState)
        End Function
        
        Public Function EndRegisterPocket(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so only one such call should be pending at a time.
        ''' </summary>
        Public Overloads Sub RegisterPocketAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String)
            Me.RegisterPocketAsync(Name, Company, Email, Source, DownloadSite, Version, Comments, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same array as the blocking call, followed by the lazily created completion delegate.
        ''' </summary>
        Public Overloads Sub RegisterPocketAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String, ByVal userState As Object)
            If (Me.RegisterPocketOperationCompleted Is Nothing) Then
                Me.RegisterPocketOperationCompleted = AddressOf Me.OnRegisterPocketOperationCompleted
            End If
            Me.InvokeAsync("RegisterPocket", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments}, Me.RegisterPocketOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterPocketOperationCompleted(ByVal arg As Object)
            ' The cast and event args are skipped when RegisterPocketCompleted has no handler.
            If (Not (Me.RegisterPocketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterPocketCompleted(Me, New RegisterPocketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven strings wrapped in a RegisterDesktop element. Product sits in fourth position,
        ''' NotUsed in fifth and OtherEmail last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/RegisterDesktop", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Product As String, ByVal NotUsed As String, ByVal Version As String, ByVal OtherEmail As String) As String
            ' NotUsed is serialized in fifth position like every other argument. The array order
            ' must match the parameter list exactly.
            Dim results() As Object = Me.Invoke("RegisterDesktop", New Object() {Name, Company, Email, Product, NotUsed, Version, OtherEmail})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin variant with the same seven arguments in the same order.
        ''' </summary>
        Public Function BeginRegisterDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Product As String, ByVal NotUsed As String, ByVal Version As String, ByVal OtherEmail As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterDesktop", New Object() {Name, Company, Email, Product, NotUsed, Version, OtherEmail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke must receive the IAsyncResult from BeginRegisterDesktop.
        ''' </summary>
        Public Function EndRegisterDesktop(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RegisterDesktopAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Product As String, ByVal NotUsed As String, ByVal Version As String, ByVal OtherEmail As String)
            Me.RegisterDesktopAsync(Name, Company, Email, Product, NotUsed, Version, OtherEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback creation as with the other Async methods, followed by the same seven-value
        ''' array.
        ''' </summary>
        Public Overloads Sub RegisterDesktopAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Product As String, ByVal NotUsed As String, ByVal Version As String, ByVal OtherEmail As String, ByVal userState As Object)
            If (Me.RegisterDesktopOperationCompleted Is Nothing) Then
                Me.RegisterDesktopOperationCompleted = AddressOf Me.OnRegisterDesktopOperationCompleted
            End If
            Me.InvokeAsync("RegisterDesktop", New Object() {Name, Company, Email, Product, NotUsed, Version, OtherEmail}, Me.RegisterDesktopOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterDesktopOperationCompleted(ByVal arg As Object)
            ' Raises RegisterDesktopCompleted only when a handler is attached.
            If (Not (Me.RegisterDesktopCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterDesktopCompleted(Me, New RegisterDesktopCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five string arguments wrapped in a RegisterMobile element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/RegisterMobile", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterMobile(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String) As String
            ' Array order Name, Company, Email, ProductName, Version matches the parameter list.
            Dim results() As Object = Me.Invoke("RegisterMobile", New Object() {Name, Company, Email, ProductName, Version})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin variant with the same five values.
        ''' </summary>
        Public Function BeginRegisterMobile(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterMobile", New Object() {Name, Company, Email, ProductName, Version}, callback, asyncState)
        End Function
        
        Public Function EndRegisterMobile(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RegisterMobileAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String)
            Me.RegisterMobileAsync(Name, Company, Email, ProductName, Version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same five values plus the shared completion delegate and userState.
        ''' </summary>
        Public Overloads Sub RegisterMobileAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String, ByVal userState As Object)
            If (Me.RegisterMobileOperationCompleted Is Nothing) Then
                Me.RegisterMobileOperationCompleted = AddressOf Me.OnRegisterMobileOperationCompleted
            End If
            Me.InvokeAsync("RegisterMobile", New Object() {Name, Company, Email, ProductName, Version}, Me.RegisterMobileOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterMobileOperationCompleted(ByVal arg As Object)
            ' Raises RegisterMobileCompleted only when a handler is attached.
            If (Not (Me.RegisterMobileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterMobileCompleted(Me, New RegisterMobileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven string arguments wrapped in a LicenseDesktop element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/LicenseDesktop", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenseDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal OtherEmail As String, ByVal Version As String, ByVal LicenseKey As String) As String
            ' Unlike RegisterDesktop, OtherEmail is fifth and Version sixth, with LicenseKey last.
            ' Each method's array has to follow its own parameter list, not the other operation's.
            Dim results() As Object = Me.Invoke("LicenseDesktop", New Object() {Name, Company, Email, ProductName, OtherEmail, Version, LicenseKey})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin variant; the array repeats the fifth and sixth positions of the blocking call.
        ''' </summary>
        Public Function BeginLicenseDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal OtherEmail As String, ByVal Version As String, ByVal LicenseKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LicenseDesktop", New Object() {Name, Company, Email, ProductName, OtherEmail, Version, LicenseKey}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the reply string, or rethrows the failure of the call.
        ''' </summary>
        Public Function EndLicenseDesktop(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LicenseDesktopAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal OtherEmail As String, ByVal Version As String, ByVal LicenseKey As String)
            Me.LicenseDesktopAsync(Name, Company, Email, ProductName, OtherEmail, Version, LicenseKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order is again the method's own: OtherEmail, then Version, then LicenseKey.
        ''' </summary>
        Public Overloads Sub LicenseDesktopAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal OtherEmail As String, ByVal Version As String, ByVal LicenseKey As String, ByVal userState As Object)
            If (Me.LicenseDesktopOperationCompleted Is Nothing) Then
                Me.LicenseDesktopOperationCompleted = AddressOf Me.OnLicenseDesktopOperationCompleted
            End If
            Me.InvokeAsync("LicenseDesktop", New Object() {Name, Company, Email, ProductName, OtherEmail, Version, LicenseKey}, Me.LicenseDesktopOperationCompleted, userState)
        End Sub
        
        Private Sub OnLicenseDesktopOperationCompleted(ByVal arg As Object)
            ' Raises LicenseDesktopCompleted only when a handler is attached.
            If (Not (Me.LicenseDesktopCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LicenseDesktopCompleted(Me, New LicenseDesktopCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six string arguments wrapped in a LicenseMobile element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/LicenseMobile", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenseMobile(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String, ByVal LicenseKey As String) As String
            ' Same first five values as RegisterMobile, followed by LicenseKey in sixth position.
            Dim results() As Object = Me.Invoke("LicenseMobile", New Object() {Name, Company, Email, ProductName, Version, LicenseKey})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin variant carrying the same six values.
        ''' </summary>
        Public Function BeginLicenseMobile(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String, ByVal LicenseKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LicenseMobile", New Object() {Name, Company, Email, ProductName, Version, LicenseKey}, callback, asyncState)
        End Function
        
        Public Function EndLicenseMobile(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LicenseMobileAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String, ByVal LicenseKey As String)
            Me.LicenseMobileAsync(Name, Company, Email, ProductName, Version, LicenseKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback, then the six-value array and userState.
        ''' </summary>
        Public Overloads Sub LicenseMobileAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String, ByVal LicenseKey As String, ByVal userState As Object)
            If (Me.LicenseMobileOperationCompleted Is Nothing) Then
                Me.LicenseMobileOperationCompleted = AddressOf Me.OnLicenseMobileOperationCompleted
            End If
            Me.InvokeAsync("LicenseMobile", New Object() {Name, Company, Email, ProductName, Version, LicenseKey}, Me.LicenseMobileOperationCompleted, userState)
        End Sub
        
        Private Sub OnLicenseMobileOperationCompleted(ByVal arg As Object)
            ' Raises LicenseMobileCompleted only when a handler is attached.
            If (Not (Me.LicenseMobileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LicenseMobileCompleted(Me, New LicenseMobileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-argument operation; LicenseKey is the only child of the LicenseKeyExpand wrapper
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/LicenseKeyExpand", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenseKeyExpand(ByVal LicenseKey As String) As String
            ' One-element array holding the key; the reply string is returned as received.
            Dim results() As Object = Me.Invoke("LicenseKeyExpand", New Object() {LicenseKey})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin variant carrying the key alone.
        ''' </summary>
        Public Function BeginLicenseKeyExpand(ByVal LicenseKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LicenseKeyExpand", New Object() {LicenseKey}, callback, asyncState)
        End Function
        
        Public Function EndLicenseKeyExpand(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LicenseKeyExpandAsync(ByVal LicenseKey As String)
            Me.LicenseKeyExpandAsync(LicenseKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' The key and userState are passed on; the completion delegate is created on the first
        ''' call.
        ''' </summary>
        Public Overloads Sub LicenseKeyExpandAsync(ByVal LicenseKey As String, ByVal userState As Object)
            If (Me.LicenseKeyExpandOperationCompleted Is Nothing) Then
                Me.LicenseKeyExpandOperationCompleted = AddressOf Me.OnLicenseKeyExpandOperationCompleted
            End If
            Me.InvokeAsync("LicenseKeyExpand", New Object() {LicenseKey}, Me.LicenseKeyExpandOperationCompleted, userState)
        End Sub
        
        Private Sub OnLicenseKeyExpandOperationCompleted(ByVal arg As Object)
            ' Raises LicenseKeyExpandCompleted only when a handler is attached.
            If (Not (Me.LicenseKeyExpandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LicenseKeyExpandCompleted(Me, New LicenseKeyExpandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-key request shape as LicenseKeyExpand, but the reply is read as a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/VerifyLicenseKey", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyLicenseKey(ByVal LicenseKey As String) As Boolean
            ' CType unboxes the Boolean read from the reply. Under Visual Basic rules, a Nothing
            ' value would convert to False instead of throwing.
            Dim results() As Object = Me.Invoke("VerifyLicenseKey", New Object() {LicenseKey})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginVerifyLicenseKey(ByVal LicenseKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("VerifyLicenseKey", New Object() {LicenseKey}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Same Boolean conversion as the blocking call, applied after EndInvoke has waited for the
        ''' reply.
        ''' </summary>
        Public Function EndVerifyLicenseKey(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub VerifyLicenseKeyAsync(ByVal LicenseKey As String)
            Me.VerifyLicenseKeyAsync(LicenseKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback, then the one-element key array.
        ''' </summary>
        Public Overloads Sub VerifyLicenseKeyAsync(ByVal LicenseKey As String, ByVal userState As Object)
            If (Me.VerifyLicenseKeyOperationCompleted Is Nothing) Then
                Me.VerifyLicenseKeyOperationCompleted = AddressOf Me.OnVerifyLicenseKeyOperationCompleted
            End If
            Me.InvokeAsync("VerifyLicenseKey", New Object() {LicenseKey}, Me.VerifyLicenseKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerifyLicenseKeyOperationCompleted(ByVal arg As Object)
            ' Raises VerifyLicenseKeyCompleted only when a handler is attached.
            If (Not (Me.VerifyLicenseKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerifyLicenseKeyCompleted(Me, New VerifyLicenseKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and reply shape as VerifyLicenseKey, sent under its own SOAPAction and
        ''' wrapper element name, so the server handles it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.minonix.com/Register/RegisterProduct/VerifyMobileKey", RequestNamespace:="http://www.minonix.com/Register/RegisterProduct", ResponseNamespace:="http://www.minonix.com/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyMobileKey(ByVal LicenseKey As String) As Boolean
            ' The reply is converted to Boolean by the same CType rule as VerifyLicenseKey.
            Dim results() As Object = Me.Invoke("VerifyMobileKey", New Object() {LicenseKey})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginVerifyMobileKey(ByVal LicenseKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("VerifyMobileKey", New Object() {LicenseKey}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits for the Begin call, then the reply is converted to Boolean.
        ''' </summary>
        Public Function EndVerifyMobileKey(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub VerifyMobileKeyAsync(ByVal LicenseKey As String)
            Me.VerifyMobileKeyAsync(LicenseKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback, then the one-element key array and userState.
        ''' </summary>
        Public Overloads Sub VerifyMobileKeyAsync(ByVal LicenseKey As String, ByVal userState As Object)
            If (Me.VerifyMobileKeyOperationCompleted Is Nothing) Then
                Me.VerifyMobileKeyOperationCompleted = AddressOf Me.OnVerifyMobileKeyOperationCompleted
            End If
            Me.InvokeAsync("VerifyMobileKey", New Object() {LicenseKey}, Me.VerifyMobileKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerifyMobileKeyOperationCompleted(ByVal arg As Object)
            ' Raises VerifyMobileKeyCompleted only when a handler is attached.
            If (Not (Me.VerifyMobileKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerifyMobileKeyCompleted(Me, New VerifyMobileKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which finds the pending Async call registered under
        ''' userState and aborts it. That call's completed event then reports Cancelled as True.
        ''' Passing Nothing targets a call started through an overload without userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the host is the text localhost, in any letter case, and the port
        ''' is 1024 or above. Example: localhost with port 8080 gives True. Localhost with no port
        ''' uses the scheme default 80 and gives False. The loopback IP address with port 8080 also
        ''' gives False, because the host is compared as text.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Returns False for Nothing before parsing, so an unset base Url never counts as
            ' local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed string, and that
            ' exception reaches the caller of the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
