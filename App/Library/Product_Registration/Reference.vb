' Client proxy for a SOAP web service that registers two product variants, licenses one of them,
' checks a license key and reports a version string. Each operation comes in four forms. A
' blocking call runs Invoke on the base SoapHttpClientProtocol and casts the first element of the
' result array. A Begin/End pair follows the IAsyncResult pattern. An event-based Async overload
' sends completion through a delegate created on first use to a private handler, which raises the
' matching Completed event. The event-argument classes at the bottom wrap the raw result array and
' throw any error or cancellation before Result is read. Url and UseDefaultCredentials are
' shadowed so that credentials turned on automatically for a localhost endpoint are turned off
' when the address moves elsewhere, unless the caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Library.Product_Registration
    
    ''' <summary>
    ''' Every call goes to the single address set in the constructor unless Url is changed. The SOAP
    ''' actions and namespaces in the method attributes are what the server matches requests
    ''' against, so they must stay in step with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RegisterProductSoap", [Namespace]:="http://www.regvendor.example/Register/RegisterProduct")>  _
    Public Class RegisterProduct
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one completion delegate. It is created on the first event-based call,
        ''' reused for every later call, and points to the private handler that raises that
        ''' operation's public event.
        ''' </summary>
        Private Register_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterPocketOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterDesktopOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LicenseDesktopOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerifyLicenseKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor's automatic localhost credential setting is in force.
        ''' It becomes True once the caller assigns UseDefaultCredentials, and from then on the Url
        ''' setter leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter below, so its credential check
            ' runs even during construction.
            Me.Url = "http://www.regvendor-net.example/Register/RegisterProduct.asmx"
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must follow the line above, because the shadowed setter called there has
                ' just set the flag to True.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows only applies through this type; code holding the object as
        ''' SoapHttpClientProtocol reaches the base property and skips the credential logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly rather than the shadowed one, so the
                    ' flag is not flipped to explicit by this automatic change.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property counts as the caller's choice and disables the
        ''' automatic switch-off in the Url setter.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' These events are raised only for calls started through the Async overloads, never for
        ''' blocking or Begin/End calls.
        ''' </summary>
        Public Event Register_VersionCompleted As Register_VersionCompletedEventHandler
        
        Public Event RegisterPocketCompleted As RegisterPocketCompletedEventHandler
        
        Public Event RegisterDesktopCompleted As RegisterDesktopCompletedEventHandler
        
        Public Event LicenseDesktopCompleted As LicenseDesktopCompletedEventHandler
        
        Public Event VerifyLicenseKeyCompleted As VerifyLicenseKeyCompletedEventHandler
        
        ''' <summary>
        ''' Document-literal wrapped style: the request element is named after the operation inside
        ''' the request namespace, and the reply is unwrapped from the response namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.regvendor.example/Register/RegisterProduct/Register_Version", RequestNamespace:="http://www.regvendor.example/Register/RegisterProduct", ResponseNamespace:="http://www.regvendor.example/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Register_Version() As String
            ' The zero-length argument array matches an operation with no parameters. Invoke
            ' returns the reply's values in order, and element 0 holds the string return value.
            Dim results() As Object = Me.Invoke("Register_Version", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Callback and asyncState pass straight through to the base class. The returned
        ''' IAsyncResult must later be handed to EndRegister_Version to obtain the value.
        ''' </summary>
        Public Function BeginRegister_Version(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Register_Version", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndRegister_Version(ByVal asyncResult As System.IAsyncResult) As String
            ' A failure of the remote call surfaces as an exception here, at End, rather than from
            ' Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Register_VersionAsync()
            ' The call is started with no user state. That state object is what CancelAsync uses
            ' to pick the call to cancel.
            Me.Register_VersionAsync(Nothing)
        End Sub
        
        Public Overloads Sub Register_VersionAsync(ByVal userState As Object)
            ' The delegate is built once and cached in the field, so repeated calls do not
            ' allocate a new one each time.
            If (Me.Register_VersionOperationCompleted Is Nothing) Then
                Me.Register_VersionOperationCompleted = AddressOf Me.OnRegister_VersionOperationCompleted
            End If
            ' The base class tracks the call by userState and, on completion, invokes the cached
            ' delegate through the call's AsyncOperation. In a UI application the Completed event
            ' therefore arrives on the thread that started the call.
            Me.InvokeAsync("Register_Version", New Object(-1) {}, Me.Register_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegister_VersionOperationCompleted(ByVal arg As Object)
            ' Register_VersionCompletedEvent is the hidden backing field Visual Basic creates for
            ' the event. When no handler is attached it is Nothing, and the result is dropped
            ' without building event arguments.
            If (Not (Me.Register_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The base completion data is repackaged into the typed arguments so handlers can
                ' read Result as a String.
                RaiseEvent Register_VersionCompleted(Me, New Register_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same SOAP settings as Register_Version. The seven strings are sent as named elements in
        ''' parameter order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.regvendor.example/Register/RegisterProduct/RegisterPocket", RequestNamespace:="http://www.regvendor.example/Register/RegisterProduct", ResponseNamespace:="http://www.regvendor.example/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterPocket(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String) As String
            ' Values are matched by position to this method's parameters, so the array order must
            ' follow the signature exactly.
            Dim results() As Object = Me.Invoke("RegisterPocket", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginRegisterPocket(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order must match the one in RegisterPocket. A swap would send, for
            ' example, Email in the Company element without any error.
            Return Me.BeginInvoke("RegisterPocket", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments}, callback, asyncState)
        End Function
        
        Public Function EndRegisterPocket(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RegisterPocketAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String)
            ' The convenience overload passes Nothing as userState, the same as
            ' Register_VersionAsync().
            Me.RegisterPocketAsync(Name, Company, Email, Source, DownloadSite, Version, Comments, Nothing)
        End Sub
        
        Public Overloads Sub RegisterPocketAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String, ByVal userState As Object)
            If (Me.RegisterPocketOperationCompleted Is Nothing) Then
                Me.RegisterPocketOperationCompleted = AddressOf Me.OnRegisterPocketOperationCompleted
            End If
            ' The completion delegate set up just above routes the reply to
            ' OnRegisterPocketOperationCompleted.
            Me.InvokeAsync("RegisterPocket", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments}, Me.RegisterPocketOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterPocketOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the asynchronous result is discarded.
            If (Not (Me.RegisterPocketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterPocketCompleted(Me, New RegisterPocketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and shape as RegisterPocket, but sent under its own SOAP action, so the
        ''' service can tell the two registrations apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.regvendor.example/Register/RegisterProduct/RegisterDesktop", RequestNamespace:="http://www.regvendor.example/Register/RegisterProduct", ResponseNamespace:="http://www.regvendor.example/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String) As String
            ' Parameter order here must stay identical to the signature above.
            Dim results() As Object = Me.Invoke("RegisterDesktop", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginRegisterDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form takes the same seven strings followed by callback and asyncState.
            Return Me.BeginInvoke("RegisterDesktop", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments}, callback, asyncState)
        End Function
        
        Public Function EndRegisterDesktop(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RegisterDesktopAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String)
            Me.RegisterDesktopAsync(Name, Company, Email, Source, DownloadSite, Version, Comments, Nothing)
        End Sub
        
        Public Overloads Sub RegisterDesktopAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String, ByVal userState As Object)
            ' This delegate field is separate from RegisterPocket's, so each operation raises only
            ' its own Completed event.
            If (Me.RegisterDesktopOperationCompleted Is Nothing) Then
                Me.RegisterDesktopOperationCompleted = AddressOf Me.OnRegisterDesktopOperationCompleted
            End If
            Me.InvokeAsync("RegisterDesktop", New Object() {Name, Company, Email, Source, DownloadSite, Version, Comments}, Me.RegisterDesktopOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterDesktopOperationCompleted(ByVal arg As Object)
            ' The event is raised only if someone subscribed to RegisterDesktopCompleted.
            If (Not (Me.RegisterDesktopCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterDesktopCompleted(Me, New RegisterDesktopCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first six parameters repeat the registration fields, and the seventh carries
        ''' LicenseKey in place of Comments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.regvendor.example/Register/RegisterProduct/LicenseDesktop", RequestNamespace:="http://www.regvendor.example/Register/RegisterProduct", ResponseNamespace:="http://www.regvendor.example/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenseDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal LicenseKey As String) As String
            ' LicenseKey goes last in the array, matching its position in the signature.
            Dim results() As Object = Me.Invoke("LicenseDesktop", New Object() {Name, Company, Email, Source, DownloadSite, Version, LicenseKey})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginLicenseDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal LicenseKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form uses the same argument order, then callback and asyncState.
            Return Me.BeginInvoke("LicenseDesktop", New Object() {Name, Company, Email, Source, DownloadSite, Version, LicenseKey}, callback, asyncState)
        End Function
        
        Public Function EndLicenseDesktop(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LicenseDesktopAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal LicenseKey As String)
            Me.LicenseDesktopAsync(Name, Company, Email, Source, DownloadSite, Version, LicenseKey, Nothing)
        End Sub
        
        Public Overloads Sub LicenseDesktopAsync(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal LicenseKey As String, ByVal userState As Object)
            ' The handler reference is created on first use and cached for later calls.
            If (Me.LicenseDesktopOperationCompleted Is Nothing) Then
                Me.LicenseDesktopOperationCompleted = AddressOf Me.OnLicenseDesktopOperationCompleted
            End If
            Me.InvokeAsync("LicenseDesktop", New Object() {Name, Company, Email, Source, DownloadSite, Version, LicenseKey}, Me.LicenseDesktopOperationCompleted, userState)
        End Sub
        
        Private Sub OnLicenseDesktopOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to LicenseDesktopCompleted the reply is dropped.
            If (Not (Me.LicenseDesktopCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LicenseDesktopCompleted(Me, New LicenseDesktopCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The service replies with a Boolean rather than a string for this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.regvendor.example/Register/RegisterProduct/VerifyLicenseKey", RequestNamespace:="http://www.regvendor.example/Register/RegisterProduct", ResponseNamespace:="http://www.regvendor.example/Register/RegisterProduct", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyLicenseKey(ByVal LicenseString As String) As Boolean
            Dim results() As Object = Me.Invoke("VerifyLicenseKey", New Object() {LicenseString})
            ' Element 0 of the reply is converted to Boolean; Option Strict Off lets CType perform
            ' this late-bound conversion from Object.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginVerifyLicenseKey(ByVal LicenseString As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The single LicenseString is wrapped in a one-element array.
            Return Me.BeginInvoke("VerifyLicenseKey", New Object() {LicenseString}, callback, asyncState)
        End Function
        
        Public Function EndVerifyLicenseKey(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The conversion mirrors the blocking form, and failures are thrown from this call.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub VerifyLicenseKeyAsync(ByVal LicenseString As String)
            ' No user state is supplied, so this call is started with Nothing as its userState.
            Me.VerifyLicenseKeyAsync(LicenseString, Nothing)
        End Sub
        
        Public Overloads Sub VerifyLicenseKeyAsync(ByVal LicenseString As String, ByVal userState As Object)
            If (Me.VerifyLicenseKeyOperationCompleted Is Nothing) Then
                Me.VerifyLicenseKeyOperationCompleted = AddressOf Me.OnVerifyLicenseKeyOperationCompleted
            End If
            ' The reply travels to OnVerifyLicenseKeyOperationCompleted through the cached
            ' delegate.
            Me.InvokeAsync("VerifyLicenseKey", New Object() {LicenseString}, Me.VerifyLicenseKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerifyLicenseKeyOperationCompleted(ByVal arg As Object)
            ' The event is raised only if VerifyLicenseKeyCompleted has a handler.
            If (Not (Me.VerifyLicenseKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerifyLicenseKeyCompleted(Me, New VerifyLicenseKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending event-based call started with this same userState object. Begin/End
        ''' and blocking calls are not affected.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing address counts as not local, which is what the Url setter sees before a
            ' base Url exists.
            If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes this constructor throw, and the exception
            ' leaves the Url setter or the class constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Typed completion data for Register_Version. It keeps the raw reply array and exposes its
    ''' first element once success is confirmed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Register_VersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is the reply array from the service call; element 0 is the operation's return
        ''' value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly, where only the proxy's completion
        ''' handler creates it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' If the call failed this throws a TargetInvocationException wrapping Error. If it
                ' was cancelled it throws InvalidOperationException. The array is read only after
                ' both checks pass.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same structure as Register_VersionCompletedEventArgs, carrying the string returned by
    ''' RegisterPocket.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterPocketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Error and cancellation are checked before the array is read, exactly as in the
                ' other argument classes.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This class carries the string reply of RegisterDesktop.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterDesktopCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result after a failed or cancelled call throws instead of returning a
                ' value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This class carries the string reply of LicenseDesktop.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenseDesktopCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Handlers should check Error or Cancelled first if they want to avoid the
                ' exception thrown here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This class carries the Boolean reply of VerifyLicenseKey. It is the only argument class
    ''' whose Result is not a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VerifyLicenseKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' On failure or cancellation this throws before the Boolean conversion is
                ' attempted.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is converted to Boolean, matching the blocking VerifyLicenseKey.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
