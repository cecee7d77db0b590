' Defines a SOAP client for a remote phone-number service, plus the XML types that its requests
' and replies are mapped to. Each of the six operations follows the same path: the arguments are
' packed into an object array, the base protocol class serializes them together with the license
' header, and the reply's first element is cast back to a typed result. Every operation comes in
' three forms. One blocks the caller, one uses a Begin/End pair, and one is event-based, raising a
' Completed event through a cached callback. The client instance holds state shared by all calls:
' the header properties, the callbacks and a flag that ties default credentials to local
' endpoints.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MinoNix.StrikeIronDoNotCall
    
    ''' <summary>
    ''' Proxy over SoapHttpClientProtocol for one SOAP binding. Output headers from a reply are
    ''' written back into this instance's header properties, so overlapping calls on one instance
    ''' share that state. Use a separate instance per concurrent caller if the headers must be read
    ''' reliably.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DoNotCallRegistrySoap", [Namespace]:="http://www.strikeiron.com"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DoNotCallRegistry
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backs LicenseInfoValue. Every operation sends it as an input header, because its
        ''' SoapHeader attributes give no direction and the default is In. If it is left as Nothing,
        ''' no license header is sent.
        ''' </summary>
        Private licenseInfoValueField As LicenseInfo
        
        ''' <summary>
        ''' Backs ResponseInfoValue. It is filled from the reply header of every operation except
        ''' GetRemainingHits, which does not declare this header.
        ''' </summary>
        Private responseInfoValueField As ResponseInfo
        
        ''' <summary>
        ''' Backs SubscriptionInfoValue. All six operations declare it as an output header, so after
        ''' any call it holds the value from the latest reply.
        ''' </summary>
        Private subscriptionInfoValueField As SubscriptionInfo
        
        ''' <summary>
        ''' Completion callbacks for the event-based calls, one per operation. Each is created on
        ''' first use and then reused, so repeated calls do not allocate a new delegate every time.
        ''' </summary>
        Private CheckNumberBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddDNCNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddEBRNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateOrgIdOrSANOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRemainingHitsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has chosen the credential mode, false only while the constructor's
        ''' automatic choice for a local endpoint is still in force. The Url setter reads this flag
        ''' to decide whether it may undo that choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Takes the endpoint from application settings. Default credentials are switched on only
        ''' when that endpoint counts as local under IsLocalFileSystemWebService.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the overloaded Url setter. The base Url is still unset here, so
            ' IsLocalFileSystemWebService returns false for the old value, and the setter only
            ' stores the new one.
            Me.Url = My.MySettings.Default.Library_StrikeIronDoNotCall_DoNotCallRegistry
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Calling the overloaded property also sets the explicit flag to true. That is why
                ' the next line must come after it: it clears the flag again to mark this choice
                ' as automatic.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint, the base default of not using default credentials is kept
                ' and treated as a deliberate setting. A later switch to a local Url will
                ' therefore not enable them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Property LicenseInfoValue() As LicenseInfo
            Get
                Return Me.licenseInfoValueField
            End Get
            Set
                Me.licenseInfoValueField = value
            End Set
        End Property
        
        Public Property ResponseInfoValue() As ResponseInfo
            Get
                Return Me.responseInfoValueField
            End Get
            Set
                Me.responseInfoValueField = value
            End Set
        End Property
        
        Public Property SubscriptionInfoValue() As SubscriptionInfo
            Get
                Return Me.subscriptionInfoValueField
            End Get
            Set
                Me.subscriptionInfoValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base Url so that moving away from a local endpoint can drop the credentials
        ''' that were turned on automatically for it.
        ''' </summary>
        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold. Example: the old Url is localhost on port 8080,
                ' nobody has set UseDefaultCredentials, and the new Url points to a remote host.
                ' Credentials are then turned off. If any caller had set UseDefaultCredentials,
                ' they are left as they are.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly rather than the overload, so the explicit
                    ' flag stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so that any assignment by outside code is recorded as an
        ''' explicit choice, which the Url setter then respects.
        ''' </summary>
        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised when the matching event-based call finishes, whether it succeeded, failed or was
        ''' cancelled. A failure arrives in the event arguments' Error rather than as a thrown
        ''' exception.
        ''' </summary>
        Public Event CheckNumberBatchCompleted As CheckNumberBatchCompletedEventHandler
        
        Public Event CheckNumberCompleted As CheckNumberCompletedEventHandler
        
        Public Event AddDNCNumberCompleted As AddDNCNumberCompletedEventHandler
        
        Public Event AddEBRNumberCompleted As AddEBRNumberCompletedEventHandler
        
        Public Event UpdateOrgIdOrSANCompleted As UpdateOrgIdOrSANCompletedEventHandler
        
        Public Event GetRemainingHitsCompleted As GetRemainingHitsCompletedEventHandler
        
        ''' <summary>
        ''' Sends LicenseInfoValue and fills ResponseInfoValue and SubscriptionInfoValue from the
        ''' reply. The XmlArrayItem attribute on the parameter writes each array entry as its own
        ''' phoneNumber element inside the wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.strikeiron.com/CheckNumberBatch", RequestNamespace:="http://www.strikeiron.com", ResponseNamespace:="http://www.strikeiron.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("SubscriptionInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LicenseInfoValue")>  _
        Public Function CheckNumberBatch(<System.Xml.Serialization.XmlArrayItemAttribute("phoneNumber")> ByVal phoneNumbers() As String) As NumberData()
            ' Invoke blocks until the reply has been parsed, and throws on a SOAP fault or a
            ' transport error. The array's element order must match the parameter order of this
            ' method, because the serializer pairs them by position.
            Dim results() As Object = Me.Invoke("CheckNumberBatch", New Object() {phoneNumbers})
            ' Element 0 of the results is the return value. Output headers are applied to the
            ' properties rather than to this array.
            Return CType(results(0),NumberData())
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The callback and asyncState are passed through
        ''' unchanged to the returned IAsyncResult.
        ''' </summary>
        Public Function BeginCheckNumberBatch(ByVal phoneNumbers() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckNumberBatch", New Object() {phoneNumbers}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult from BeginCheckNumberBatch. It blocks until that call
        ''' completes and rethrows any error from it.
        ''' </summary>
        Public Function EndCheckNumberBatch(ByVal asyncResult As System.IAsyncResult) As NumberData()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),NumberData())
        End Function
        
        ''' <summary>
        ''' Same as the two-argument overload with a Nothing user state. A Nothing state cannot be
        ''' told apart from other such calls when passed to CancelAsync.
        ''' </summary>
        Public Overloads Sub CheckNumberBatchAsync(ByVal phoneNumbers() As String)
            Me.CheckNumberBatchAsync(phoneNumbers, Nothing)
        End Sub
        
        Public Overloads Sub CheckNumberBatchAsync(ByVal phoneNumbers() As String, ByVal userState As Object)
            ' Creates the completion delegate the first time only, because the same field serves
            ' every later call.
            If (Me.CheckNumberBatchOperationCompleted Is Nothing) Then
                Me.CheckNumberBatchOperationCompleted = AddressOf Me.OnCheckNumberBatchOperationCompleted
            End If
            ' InvokeAsync returns at once. When the call finishes, it runs the cached callback on
            ' the synchronization context that was current at this point, and passes userState
            ' through to the event.
            Me.InvokeAsync("CheckNumberBatch", New Object() {phoneNumbers}, Me.CheckNumberBatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckNumberBatchOperationCompleted(ByVal arg As Object)
            ' CheckNumberBatchCompletedEvent is the hidden field behind the event. It is Nothing
            ' when no handler is attached, and in that case the result is dropped without the
            ' arguments being examined.
            If (Not (Me.CheckNumberBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, Error, Cancelled flag and UserState are passed on
                ' unchanged. The event argument type decides how a caller reads the typed result.
                RaiseEvent CheckNumberBatchCompleted(Me, New CheckNumberBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-number form of CheckNumberBatch, with the same three headers. The reply maps to
        ''' one NumberData instead of an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.strikeiron.com/CheckNumber", RequestNamespace:="http://www.strikeiron.com", ResponseNamespace:="http://www.strikeiron.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("SubscriptionInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LicenseInfoValue")>  _
        Public Function CheckNumber(ByVal phoneNumber As String) As NumberData
            Dim results() As Object = Me.Invoke("CheckNumber", New Object() {phoneNumber})
            Return CType(results(0),NumberData)
        End Function
        
        Public Function BeginCheckNumber(ByVal phoneNumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckNumber", New Object() {phoneNumber}, callback, asyncState)
        End Function
        
        Public Function EndCheckNumber(ByVal asyncResult As System.IAsyncResult) As NumberData
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),NumberData)
        End Function
        
        Public Overloads Sub CheckNumberAsync(ByVal phoneNumber As String)
            Me.CheckNumberAsync(phoneNumber, Nothing)
        End Sub
        
        Public Overloads Sub CheckNumberAsync(ByVal phoneNumber As String, ByVal userState As Object)
            If (Me.CheckNumberOperationCompleted Is Nothing) Then
                Me.CheckNumberOperationCompleted = AddressOf Me.OnCheckNumberOperationCompleted
            End If
            ' Event-based form. The outcome is delivered through CheckNumberCompleted, not
            ' returned.
            Me.InvokeAsync("CheckNumber", New Object() {phoneNumber}, Me.CheckNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckNumberCompleted(Me, New CheckNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares the same headers as the two check operations, listed in a different order. The
        ''' order of the attributes does not change the behavior.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("SubscriptionInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.strikeiron.com/AddDNCNumber", RequestNamespace:="http://www.strikeiron.com", ResponseNamespace:="http://www.strikeiron.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LicenseInfoValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function AddDNCNumber(ByVal phoneNumber As String) As DNCResultData
            Dim results() As Object = Me.Invoke("AddDNCNumber", New Object() {phoneNumber})
            ' The reply maps to DNCResultData. The same result type is shared with AddEBRNumber.
            Return CType(results(0),DNCResultData)
        End Function
        
        Public Function BeginAddDNCNumber(ByVal phoneNumber As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddDNCNumber", New Object() {phoneNumber}, callback, asyncState)
        End Function
        
        Public Function EndAddDNCNumber(ByVal asyncResult As System.IAsyncResult) As DNCResultData
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DNCResultData)
        End Function
        
        Public Overloads Sub AddDNCNumberAsync(ByVal phoneNumber As String)
            Me.AddDNCNumberAsync(phoneNumber, Nothing)
        End Sub
        
        Public Overloads Sub AddDNCNumberAsync(ByVal phoneNumber As String, ByVal userState As Object)
            If (Me.AddDNCNumberOperationCompleted Is Nothing) Then
                Me.AddDNCNumberOperationCompleted = AddressOf Me.OnAddDNCNumberOperationCompleted
            End If
            Me.InvokeAsync("AddDNCNumber", New Object() {phoneNumber}, Me.AddDNCNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddDNCNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddDNCNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddDNCNumberCompleted(Me, New AddDNCNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three arguments, and the date and EBRType are sent after the number in this order.
        ''' The object arrays in all three forms of this operation must keep that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.strikeiron.com/AddEBRNumber", RequestNamespace:="http://www.strikeiron.com", ResponseNamespace:="http://www.strikeiron.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("SubscriptionInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LicenseInfoValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function AddEBRNumber(ByVal phoneNumber As String, ByVal dateOfLastContact As Date, ByVal type As EBRType) As DNCResultData
            ' The date and the enum value are boxed into the argument array. XmlSerializer writes
            ' the date as an XML dateTime value and the enum by its member name.
            Dim results() As Object = Me.Invoke("AddEBRNumber", New Object() {phoneNumber, dateOfLastContact, type})
            Return CType(results(0),DNCResultData)
        End Function
        
        Public Function BeginAddEBRNumber(ByVal phoneNumber As String, ByVal dateOfLastContact As Date, ByVal type As EBRType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddEBRNumber", New Object() {phoneNumber, dateOfLastContact, type}, callback, asyncState)
        End Function
        
        Public Function EndAddEBRNumber(ByVal asyncResult As System.IAsyncResult) As DNCResultData
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DNCResultData)
        End Function
        
        Public Overloads Sub AddEBRNumberAsync(ByVal phoneNumber As String, ByVal dateOfLastContact As Date, ByVal type As EBRType)
            Me.AddEBRNumberAsync(phoneNumber, dateOfLastContact, type, Nothing)
        End Sub
        
        Public Overloads Sub AddEBRNumberAsync(ByVal phoneNumber As String, ByVal dateOfLastContact As Date, ByVal type As EBRType, ByVal userState As Object)
            If (Me.AddEBRNumberOperationCompleted Is Nothing) Then
                Me.AddEBRNumberOperationCompleted = AddressOf Me.OnAddEBRNumberOperationCompleted
            End If
            Me.InvokeAsync("AddEBRNumber", New Object() {phoneNumber, dateOfLastContact, type}, Me.AddEBRNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddEBRNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddEBRNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddEBRNumberCompleted(Me, New AddEBRNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the given identifier and maps the reply to UpdateProjectStatus. The status
        ''' object's ProjectOrgIdOrSAN field is in the reply alongside CallStatus.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("SubscriptionInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.strikeiron.com/UpdateOrgIdOrSAN", RequestNamespace:="http://www.strikeiron.com", ResponseNamespace:="http://www.strikeiron.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LicenseInfoValue")>  _
        Public Function UpdateOrgIdOrSAN(ByVal OrgIdOrSAN As String) As UpdateProjectStatus
            Dim results() As Object = Me.Invoke("UpdateOrgIdOrSAN", New Object() {OrgIdOrSAN})
            Return CType(results(0),UpdateProjectStatus)
        End Function
        
        Public Function BeginUpdateOrgIdOrSAN(ByVal OrgIdOrSAN As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateOrgIdOrSAN", New Object() {OrgIdOrSAN}, callback, asyncState)
        End Function
        
        Public Function EndUpdateOrgIdOrSAN(ByVal asyncResult As System.IAsyncResult) As UpdateProjectStatus
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UpdateProjectStatus)
        End Function
        
        Public Overloads Sub UpdateOrgIdOrSANAsync(ByVal OrgIdOrSAN As String)
            Me.UpdateOrgIdOrSANAsync(OrgIdOrSAN, Nothing)
        End Sub
        
        Public Overloads Sub UpdateOrgIdOrSANAsync(ByVal OrgIdOrSAN As String, ByVal userState As Object)
            If (Me.UpdateOrgIdOrSANOperationCompleted Is Nothing) Then
                Me.UpdateOrgIdOrSANOperationCompleted = AddressOf Me.OnUpdateOrgIdOrSANOperationCompleted
            End If
            Me.InvokeAsync("UpdateOrgIdOrSAN", New Object() {OrgIdOrSAN}, Me.UpdateOrgIdOrSANOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateOrgIdOrSANOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrgIdOrSANCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrgIdOrSANCompleted(Me, New UpdateOrgIdOrSANCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses a different SOAP action and request namespace from the other five operations. It
        ''' declares no ResponseInfo header, so ResponseInfoValue keeps whatever the previous call
        ''' left there.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("SubscriptionInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LicenseInfoValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.strikeiron.com/StrikeIron/donotcall2_5/DoNotCallRegistry/GetRemainingHits", RequestNamespace:="http://ws.strikeiron.com", ResponseNamespace:="http://ws.strikeiron.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub GetRemainingHits()
            ' New Object(-1) {} is an array whose upper bound is -1, so it has zero elements: the
            ' request has no parameters. The reply has no return value, and only the
            ' SubscriptionInfoValue header changes.
            Me.Invoke("GetRemainingHits", New Object(-1) {})
        End Sub
        
        Public Function BeginGetRemainingHits(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetRemainingHits", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for completion and surfaces any error. There is no return value to read.
        ''' </summary>
        Public Sub EndGetRemainingHits(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub GetRemainingHitsAsync()
            Me.GetRemainingHitsAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetRemainingHitsAsync(ByVal userState As Object)
            If (Me.GetRemainingHitsOperationCompleted Is Nothing) Then
                Me.GetRemainingHitsOperationCompleted = AddressOf Me.OnGetRemainingHitsOperationCompleted
            End If
            Me.InvokeAsync("GetRemainingHits", New Object(-1) {}, Me.GetRemainingHitsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRemainingHitsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRemainingHitsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to carry, plain AsyncCompletedEventArgs is used instead of a
                ' dedicated result type.
                RaiseEvent GetRemainingHitsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels a pending event-based call that was started with this same userState. A call
        ''' that has been cancelled raises its Completed event with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a Url as local only when its host is localhost, compared without regard to case,
        ''' and its port is at least 1024. Example: localhost on port 8080 returns true. Localhost
        ''' on port 80, or any other host, returns false.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A missing Url is treated as not local, so the constructor's first assignment
                ' passes through without changing credentials.
                Return false
            End If
            ' A string that is not an absolute URI makes the Uri constructor throw a
            ' UriFormatException, and that exception reaches whoever set the Url.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' SOAP header that is filled from replies and read through ResponseInfoValue. It derives from
    ''' SoapHeader, so the client can bind it to the header attributes above. It is serialized in
    ''' the same namespace as the service's request elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.strikeiron.com"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.strikeiron.com", IsNullable:=false),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ResponseInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        Private responseCodeField As Integer
        
        Private responseField As String
        
        Public Property ResponseCode() As Integer
            Get
                Return Me.responseCodeField
            End Get
            Set
                Me.responseCodeField = value
            End Set
        End Property
        
        Public Property Response() As String
            Get
                Return Me.responseField
            End Get
            Set
                Me.responseField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of UpdateOrgIdOrSAN. XmlSerializer creates it with the implicit parameterless
    ''' constructor and fills its two public read/write properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.strikeiron.com")>  _
    Public Class UpdateProjectStatus
        
        Private callStatusField As Boolean
        
        Private projectOrgIdOrSANField As String
        
        Public Property CallStatus() As Boolean
            Get
                Return Me.callStatusField
            End Get
            Set
                Me.callStatusField = value
            End Set
        End Property
        
        Public Property ProjectOrgIdOrSAN() As String
            Get
                Return Me.projectOrgIdOrSANField
            End Get
            Set
                Me.projectOrgIdOrSANField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of AddDNCNumber and AddEBRNumber. It holds a numeric code, a result string and a
    ''' reason string, all copied as received without validation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.strikeiron.com")>  _
    Public Class DNCResultData
        
        Private resultCodeField As Integer
        
        Private resultField As String
        
        Private reasonField As String
        
        Public Property ResultCode() As Integer
            Get
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
            End Set
        End Property
        
        Public Property Result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property Reason() As String
            Get
                Return Me.reasonField
            End Get
            Set
                Me.reasonField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply item for CheckNumber and CheckNumberBatch. For a batch, the service returns an array
    ''' of these. NumberCanBeCalled is False when the reply leaves that element out, since that is
    ''' the default for Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.strikeiron.com"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class NumberData
        
        Private numberCanBeCalledField As Boolean
        
        Private resultCodeField As Integer
        
        Private resultField As String
        
        Private reasonField As String
        
        Public Property NumberCanBeCalled() As Boolean
            Get
                Return Me.numberCanBeCalledField
            End Get
            Set
                Me.numberCanBeCalledField = value
            End Set
        End Property
        
        Public Property ResultCode() As Integer
            Get
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
            End Set
        End Property
        
        Public Property Result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property Reason() As String
            Get
                Return Me.reasonField
            End Get
            Set
                Me.reasonField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' XML type in the same namespace as GetRemainingHits. Its two string properties are serialized
    ''' as they are, with no processing in this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.strikeiron.com"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class RegisteredUser
        
        Private userIDField As String
        
        Private passwordField As String
        
        Public Property UserID() As String
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' XML type in the same namespace as GetRemainingHits, holding a single string property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.strikeiron.com")>  _
    Public Class UnregisteredUser
        
        Private emailAddressField As String
        
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
    End Class
End Namespace
