' Implements a SOAP client for an email validation web service, along with the header and result
' types it exchanges. A caller fills LicenseInfoValue with a registered or unregistered user, then
' calls ValidateEmail or GetRemainingHits in one of three ways: synchronously, through a Begin/End
' pair, or through the event-based Async overloads. The license header is sent with each request.
' The response's SubscriptionInfo header, plus ResponseInfo for ValidateEmail, is written back
' into the matching properties of the same client instance, so each completed call overwrites what
' the previous one left there. The shadowed Url and UseDefaultCredentials properties keep default
' credentials tied to localhost endpoints unless the caller chose them explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MinoNix.StrikeIron_Email_Verification
    
    ''' <summary>
    ''' Client proxy whose header properties double as inbound and outbound SOAP header slots. The
    ''' SoapHeader attributes on each operation name these properties by string, so renaming a
    ''' property without updating those attribute strings breaks the header mapping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="EmailVerificationSoap", [Namespace]:="http://www.strikeiron.com")>  _
    Public Class EmailVerification
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Outbound header sent with both operations; left unset, no license header is sent.
        ''' </summary>
        Private licenseInfoValueField As LicenseInfo
        
        ''' <summary>
        ''' Filled from the response header after ValidateEmail; GetRemainingHits does not touch it.
        ''' </summary>
        Private responseInfoValueField As ResponseInfo
        
        ''' <summary>
        ''' Filled from the response header after either operation.
        ''' </summary>
        Private subscriptionInfoValueField As SubscriptionInfo
        
        ''' <summary>
        ''' Created on first use by ValidateEmailAsync and reused for every later call.
        ''' </summary>
        Private ValidateEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRemainingHitsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has chosen the credential setting, or when the starting URL is not a
        ''' local endpoint; the Url setter reads it before clearing default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url setter. The base URL is still Nothing at this
            ' point, so the setter's reset branch cannot fire during construction.
            Me.Url = My.MySettings.Default.Library_StrikeIron_Email_Verification_EmailVerification
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowed setter, which marks the choice as explicit, so the
                ' next line must run after it to record that the choice was automatic.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL counts as an explicit choice, so a later switch of Url
                ' never turns default credentials off.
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
        ''' Shadowed so that moving away from a local endpoint also drops the credentials that were
        ''' switched on automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed so that any assignment by a caller, true or false, is remembered as an explicit
        ''' choice.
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
        
        Public Event ValidateEmailCompleted As ValidateEmailCompletedEventHandler
        
        Public Event GetRemainingHitsCompleted As GetRemainingHitsCompletedEventHandler
        
        ''' <summary>
        ''' Sends LicenseInfoValue and, on return, replaces SubscriptionInfoValue and
        ''' ResponseInfoValue with the response headers, so read them after the call completes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("LicenseInfoValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("SubscriptionInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.strikeiron.com/ValidateEmail", RequestNamespace:="http://www.strikeiron.com", ResponseNamespace:="http://www.strikeiron.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function ValidateEmail(ByVal email As String, ByVal checkAllServers As Boolean) As ValidateEmailResult
            ' Invoke serialises the arguments in order as the wrapped request elements; the
            ' returned array holds the return value at index 0.
            Dim results() As Object = Me.Invoke("ValidateEmail", New Object() {email, checkAllServers})
            Return CType(results(0),ValidateEmailResult)
        End Function
        
        Public Function BeginValidateEmail(ByVal email As String, ByVal checkAllServers As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same request as ValidateEmail, but returns immediately; headers are only updated
            ' once EndValidateEmail runs.
            Return Me.BeginInvoke("ValidateEmail", New Object() {email, checkAllServers}, callback, asyncState)
        End Function
        
        Public Function EndValidateEmail(ByVal asyncResult As System.IAsyncResult) As ValidateEmailResult
            ' Blocks until the call started by BeginValidateEmail finishes and rethrows any
            ' failure from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ValidateEmailResult)
        End Function
        
        Public Overloads Sub ValidateEmailAsync(ByVal email As String, ByVal checkAllServers As Boolean)
            Me.ValidateEmailAsync(email, checkAllServers, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState identifies this call for CancelAsync and is handed back in the completion
        ''' event.
        ''' </summary>
        Public Overloads Sub ValidateEmailAsync(ByVal email As String, ByVal checkAllServers As Boolean, ByVal userState As Object)
            If (Me.ValidateEmailOperationCompleted Is Nothing) Then
                Me.ValidateEmailOperationCompleted = AddressOf Me.OnValidateEmailOperationCompleted
            End If
            ' InvokeAsync posts completion back through the shared callback, which raises
            ' ValidateEmailCompleted.
            Me.InvokeAsync("ValidateEmail", New Object() {email, checkAllServers}, Me.ValidateEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateEmailOperationCompleted(ByVal arg As Object)
            ' With no subscribers the result is simply dropped, including any error.
            If (Not (Me.ValidateEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the raw results array, error, cancel flag and state into the typed event
                ' args, which unwrap index 0 on demand.
                RaiseEvent ValidateEmailCompleted(Me, New ValidateEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses its own action and namespaces, separate from ValidateEmail. It sends the license
        ''' header and receives only SubscriptionInfoValue.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("SubscriptionInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LicenseInfoValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.strikeiron.com/StrikeIron/emailverify_3_0/EmailVerification/GetRemainingHi"& _ 
            "ts", RequestNamespace:="http://ws.strikeiron.com", ResponseNamespace:="http://ws.strikeiron.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub GetRemainingHits()
            ' The empty array means the request carries no body arguments. The operation returns
            ' nothing, so the count has to be read from SubscriptionInfoValue.RemainingHits
            ' afterwards.
            Me.Invoke("GetRemainingHits", New Object(-1) {})
        End Sub
        
        ''' <summary>
        ''' Starts the same header-only request without blocking; SubscriptionInfoValue is updated
        ''' only when EndGetRemainingHits runs.
        ''' </summary>
        Public Function BeginGetRemainingHits(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetRemainingHits", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the call and rethrows any failure; there is no result value to return.
        ''' </summary>
        Public Sub EndGetRemainingHits(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub GetRemainingHitsAsync()
            Me.GetRemainingHitsAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as ValidateEmailAsync, with its own callback field.
        ''' </summary>
        Public Overloads Sub GetRemainingHitsAsync(ByVal userState As Object)
            If (Me.GetRemainingHitsOperationCompleted Is Nothing) Then
                Me.GetRemainingHitsOperationCompleted = AddressOf Me.OnGetRemainingHitsOperationCompleted
            End If
            Me.InvokeAsync("GetRemainingHits", New Object(-1) {}, Me.GetRemainingHitsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRemainingHitsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRemainingHitsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses plain AsyncCompletedEventArgs because there is no result to expose, only
                ' error, cancellation and state.
                RaiseEvent GetRemainingHitsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending Async call started with this same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a local server on a non-privileged port, which controls
        ''' the automatic default credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty input counts as not local rather than failing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw, so both callers of this
            ' check propagate that exception.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Response header carrying a code and a text message for ValidateEmail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.strikeiron.com"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.strikeiron.com", IsNullable:=false)>  _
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
    ''' Body of the ValidateEmail response; both members are text as received, so callers compare
    ''' strings rather than booleans.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.strikeiron.com")>  _
    Public Class ValidateEmailResult
        
        Private isValidField As String
        
        Private smtpResponseField As String
        
        Public Property IsValid() As String
            Get
                Return Me.isValidField
            End Get
            Set
                Me.isValidField = value
            End Set
        End Property
        
        Public Property SmtpResponse() As String
            Get
                Return Me.smtpResponseField
            End Get
            Set
                Me.smtpResponseField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Credentials for the registered form of the license header; they are serialised into every
    ''' request that sends LicenseInfoValue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.strikeiron.com")>  _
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
    ''' Identifies the caller by email address in the unregistered form of the license header.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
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
    
    ''' <summary>
    ''' Outbound license header; the caller fills whichever user form applies before calling an
    ''' operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.strikeiron.com"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://ws.strikeiron.com", IsNullable:=false)>  _
    Public Class LicenseInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        Private unregisteredUserField As UnregisteredUser
        
        Private registeredUserField As RegisteredUser
        
        Public Property UnregisteredUser() As UnregisteredUser
            Get
                Return Me.unregisteredUserField
            End Get
            Set
                Me.unregisteredUserField = value
            End Set
        End Property
        
        Public Property RegisteredUser() As RegisteredUser
            Get
                Return Me.registeredUserField
            End Get
            Set
                Me.registeredUserField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response header describing license state; both operations refresh it on the client after
    ''' each call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.strikeiron.com"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://ws.strikeiron.com", IsNullable:=false)>  _
    Public Class SubscriptionInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        Private licenseStatusCodeField As Integer
        
        Private licenseStatusField As String
        
        Private licenseActionCodeField As Integer
        
        Private licenseActionField As String
        
        ''' <summary>
        ''' Read this after GetRemainingHits, since that operation returns no value of its own.
        ''' </summary>
        Private remainingHitsField As Integer
        
        Private amountField As Decimal
        
        Public Property LicenseStatusCode() As Integer
            Get
                Return Me.licenseStatusCodeField
            End Get
            Set
                Me.licenseStatusCodeField = value
            End Set
        End Property
        
        Public Property LicenseStatus() As String
            Get
                Return Me.licenseStatusField
            End Get
            Set
                Me.licenseStatusField = value
            End Set
        End Property
        
        Public Property LicenseActionCode() As Integer
            Get
                Return Me.licenseActionCodeField
            End Get
            Set
                Me.licenseActionCodeField = value
            End Set
        End Property
        
        Public Property LicenseAction() As String
            Get
                Return Me.licenseActionField
            End Get
            Set
                Me.licenseActionField = value
            End Set
        End Property
        
        Public Property RemainingHits() As Integer
            Get
                Return Me.remainingHitsField
            End Get
            Set
                Me.remainingHitsField = value
            End Set
        End Property
        
        Public Property Amount() As Decimal
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for ValidateEmailAsync that holds the raw results until Result is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidateEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw array from the call; element 0 is the ValidateEmailResult.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is only valid for a successful, uncancelled call.
        ''' </summary>
        Public ReadOnly Property Result() As ValidateEmailResult
            Get
                ' Throws if the call failed or was cancelled, so the cast below only runs on a
                ' real result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ValidateEmailResult)
            End Get
        End Property
    End Class
    
End Namespace
