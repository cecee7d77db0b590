' Declares two SOAP service contracts for the platform's service model and a client proxy for the
' second one. client_servicesSoap describes list, item, definition, registration, mail and utility
' operations. RegisterProductSoap describes product registration, licensing and key checks.
' RegisterProductSoapClient implements RegisterProductSoap on top of ClientBase, and each of its
' operations comes in two forms. A hidden form hands a whole request message to the inner channel.
' A public form packs plain arguments into a new request body, calls the hidden form through the
' interface, and returns the single result field from the response body. Option Strict Off allows
' implicit narrowing and late binding in the file, while Option Explicit On still requires every
' variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel

Namespace Dorsavio_Services
    
    ''' <summary>
    ''' ConfigurationName is the contract name that endpoint entries in the application
    ''' configuration must use, so renaming it breaks every endpoint lookup by configuration. The
    ''' contract namespace sets the XML namespace of the message bodies and must match what the
    ''' server expects. ReplyAction "*" on each operation makes the client accept a reply carrying
    ''' any action header.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://minonix.org/", ConfigurationName:="Dorsavio_Services.client_servicesSoap")>  _
    Public Interface client_servicesSoap
        
        ''' <summary>
        ''' Like most operations here, this one takes and returns a single message-contract object,
        ''' so the request and response types control the SOAP body layout. The Action string must
        ''' match the server's operation action exactly, or the call is routed nowhere.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/GetNewRecordIndex", ReplyAction:="*")>  _
        Function GetNewRecordIndex(ByVal request As GetNewRecordIndexRequest) As GetNewRecordIndexResponse
        
        ''' <summary>
        ''' This Ping belongs to this contract's action base, so it is a separate wire operation
        ''' from the Ping declared in RegisterProductSoap.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Ping", ReplyAction:="*")>  _
        Function Ping(ByVal request As PingRequest) As PingResponse
        
        ''' <summary>
        ''' The registration data travels inside the request message object; nothing in this
        ''' interface checks it before sending.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/PostNewRegistration", ReplyAction:="*")>  _
        Function PostNewRegistration(ByVal request As PostNewRegistrationRequest) As PostNewRegistrationResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/SendPassword", ReplyAction:="*")>  _
        Function SendPassword(ByVal request As SendPasswordRequest) As SendPasswordResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/SendEmail", ReplyAction:="*")>  _
        Function SendEmail(ByVal request As SendEmailRequest) As SendEmailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Sum", ReplyAction:="*")>  _
        Function Sum(ByVal request As SumRequest) As SumResponse
        
        ''' <summary>
        ''' Definition_Get, Definition_Delete, Definitions_View and Definition_Create use the same
        ''' action base, and only the Action string tells them apart on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Definition_Get", ReplyAction:="*")>  _
        Function Definition_Get(ByVal request As Definition_GetRequest) As Definition_GetResponse
        
        ''' <summary>
        ''' Unlike its neighbours, this operation takes plain parameters and returns a plain
        ''' Integer. The service model wraps them itself, so the parameter names IsPublic and
        ''' DefinitionID become XML element names, and renaming them changes the message the server
        ''' receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Definition_Delete", ReplyAction:="*")>  _
        Function Definition_Delete(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Definitions_View", ReplyAction:="*")>  _
        Function Definitions_View(ByVal request As Definitions_ViewRequest) As Definitions_ViewResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Definition_Create", ReplyAction:="*")>  _
        Function Definition_Create(ByVal request As Definition_CreateRequest) As Definition_CreateResponse
        
        ''' <summary>
        ''' The ByOwner variants here and below are separate operations with their own actions and
        ''' messages, not overloads of the plain variants.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_GetBatchByOwner", ReplyAction:="*")>  _
        Function List_GetBatchByOwner(ByVal request As List_GetBatchByOwnerRequest) As List_GetBatchByOwnerResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_GetBatch", ReplyAction:="*")>  _
        Function List_GetBatch(ByVal request As List_GetBatchRequest) As List_GetBatchResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Get_ByOwner", ReplyAction:="*")>  _
        Function List_Get_ByOwner(ByVal request As List_Get_ByOwnerRequest) As List_Get_ByOwnerResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Get", ReplyAction:="*")>  _
        Function List_Get(ByVal request As List_GetRequest) As List_GetResponse
        
        ''' <summary>
        ''' This operation is declared as a Sub with plain parameters. Because it is not marked
        ''' one-way, the call still waits for a reply message, and server faults still reach the
        ''' caller as exceptions. Its single parameter is a Long named ListName, and that name is
        ''' used as the element name on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_SetTimeUpdated", ReplyAction:="*")>  _
        Sub List_SetTimeUpdated(ByVal ListName As Long)
        
        ''' <summary>
        ''' List_Get_lid is a separate action from List_Get and has its own request and response
        ''' types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Get_lid", ReplyAction:="*")>  _
        Function List_Get_lid(ByVal request As List_Get_lidRequest) As List_Get_lidResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Put", ReplyAction:="*")>  _
        Function List_Put(ByVal request As List_PutRequest) As List_PutResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Clear", ReplyAction:="*")>  _
        Function List_Clear(ByVal request As List_ClearRequest) As List_ClearResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Delete", ReplyAction:="*")>  _
        Function List_Delete(ByVal request As List_DeleteRequest) As List_DeleteResponse
        
        ''' <summary>
        ''' List_Login and List_Get_Password exchange their data only through the message objects.
        ''' This contract adds no transport or message security settings of its own.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Login", ReplyAction:="*")>  _
        Function List_Login(ByVal request As List_LoginRequest) As List_LoginResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Get_Password", ReplyAction:="*")>  _
        Function List_Get_Password(ByVal request As List_Get_PasswordRequest) As List_Get_PasswordResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Create", ReplyAction:="*")>  _
        Function List_Create(ByVal request As List_CreateRequest) As List_CreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Exists", ReplyAction:="*")>  _
        Function List_Exists(ByVal request As List_ExistsRequest) As List_ExistsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_Change", ReplyAction:="*")>  _
        Function List_Change(ByVal request As List_ChangeRequest) As List_ChangeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/List_GetDateCreated", ReplyAction:="*")>  _
        Function List_GetDateCreated(ByVal request As List_GetDateCreatedRequest) As List_GetDateCreatedResponse
        
        ''' <summary>
        ''' ItemsDelete_ByOwner and Items_Delete are two distinct actions. The spelling of each
        ''' Action string must match the server, not the method name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/ItemsDelete_ByOwner", ReplyAction:="*")>  _
        Function ItemsDelete_ByOwner(ByVal request As ItemsDelete_ByOwnerRequest) As ItemsDelete_ByOwnerResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Items_Delete", ReplyAction:="*")>  _
        Function Items_Delete(ByVal request As Items_DeleteRequest) As Items_DeleteResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Items_Put", ReplyAction:="*")>  _
        Function Items_Put(ByVal request As Items_PutRequest) As Items_PutResponse
        
        ''' <summary>
        ''' Like List_SetTimeUpdated, this is a plain-parameter Sub without one-way marking, so it
        ''' blocks until the server replies. The element name ItemID is taken from the parameter
        ''' name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Item_Delete", ReplyAction:="*")>  _
        Sub Item_Delete(ByVal ItemID As Long)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Items_CountByOwners", ReplyAction:="*")>  _
        Function Items_CountByOwners(ByVal request As Items_CountByOwnersRequest) As Items_CountByOwnersResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Items_Count", ReplyAction:="*")>  _
        Function Items_Count(ByVal request As Items_CountRequest) As Items_CountResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Items_Get", ReplyAction:="*")>  _
        Function Items_Get(ByVal request As Items_GetRequest) As Items_GetResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Items_View", ReplyAction:="*")>  _
        Function Items_View(ByVal request As Items_ViewRequest) As Items_ViewResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/Items_View_ByOwner", ReplyAction:="*")>  _
        Function Items_View_ByOwner(ByVal request As Items_View_ByOwnerRequest) As Items_View_ByOwnerResponse
        
        ''' <summary>
        ''' The Action string matches the method name xItem_RowNumber exactly, so renaming the
        ''' method without changing the Action has no effect on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://minonix.org/xItem_RowNumber", ReplyAction:="*")>  _
        Function xItem_RowNumber(ByVal request As xItem_RowNumberRequest) As xItem_RowNumberResponse
    End Interface
    
End Namespace

Namespace Product_Registration
    
    ''' <summary>
    ''' This second contract uses its own namespace and action base. Its configuration name
    ''' Product_Registration.RegisterProductSoap is what endpoint entries must reference. Every
    ''' operation uses message-contract request and response types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://www.minonix.com/Register/RegisterProduct", ConfigurationName:="Product_Registration.RegisterProductSoap")>  _
    Public Interface RegisterProductSoap
        
        ''' <summary>
        ''' Register_Version sends an empty request body, as the client's no-argument overload
        ''' shows.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/Register_Version", ReplyAction:="*")>  _
        Function Register_Version(ByVal request As Register_VersionRequest) As Register_VersionResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/Send_Message", ReplyAction:="*")>  _
        Function Send_Message(ByVal request As Send_MessageRequest) As Send_MessageResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/Ping", ReplyAction:="*")>  _
        Function Ping(ByVal request As PingRequest) As PingResponse
        
        ''' <summary>
        ''' The request carries Password, Startdate and EndDate, as filled in by the client overload
        ''' below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/GetRegistrations", ReplyAction:="*")>  _
        Function GetRegistrations(ByVal request As GetRegistrationsRequest) As GetRegistrationsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/RegisterPocket", ReplyAction:="*")>  _
        Function RegisterPocket(ByVal request As RegisterPocketRequest) As RegisterPocketResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/RegisterDesktop", ReplyAction:="*")>  _
        Function RegisterDesktop(ByVal request As RegisterDesktopRequest) As RegisterDesktopResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/RegisterMobile", ReplyAction:="*")>  _
        Function RegisterMobile(ByVal request As RegisterMobileRequest) As RegisterMobileResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/LicenseDesktop", ReplyAction:="*")>  _
        Function LicenseDesktop(ByVal request As LicenseDesktopRequest) As LicenseDesktopResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/LicenseMobile", ReplyAction:="*")>  _
        Function LicenseMobile(ByVal request As LicenseMobileRequest) As LicenseMobileResponse
        
        ''' <summary>
        ''' LicenseKeyExpand, VerifyLicenseKey and VerifyMobileKey each send one LicenseKey string.
        ''' The client overloads return a String for the first and a Boolean for the other two.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/LicenseKeyExpand", ReplyAction:="*")>  _
        Function LicenseKeyExpand(ByVal request As LicenseKeyExpandRequest) As LicenseKeyExpandResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/VerifyLicenseKey", ReplyAction:="*")>  _
        Function VerifyLicenseKey(ByVal request As VerifyLicenseKeyRequest) As VerifyLicenseKeyResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.minonix.com/Register/RegisterProduct/VerifyMobileKey", ReplyAction:="*")>  _
        Function VerifyMobileKey(ByVal request As VerifyMobileKeyRequest) As VerifyMobileKeyResponse
    End Interface
    
End Namespace

Namespace Product_Registration
    
    ''' <summary>
    ''' Typed proxy for RegisterProductSoap. DebuggerStepThrough makes the debugger step over these
    ''' thin forwarding methods. The proxy inherits ClientBase, which owns the channel and its open,
    ''' close and abort lifetime, so callers should close or abort each instance when done.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class RegisterProductSoapClient
        Inherits System.ServiceModel.ClientBase(Of MinoNix.Product_Registration.RegisterProductSoap)
        Implements MinoNix.Product_Registration.RegisterProductSoap
        
        ''' <summary>
        ''' Uses the default endpoint for this contract from the application configuration.
        ''' ClientBase throws if no matching endpoint is configured or if more than one is.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint element whose name matches endpointConfigurationName, with its
        ''' binding and address taken from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviours from the named endpoint but replaces its address with
        ''' remoteAddress, given as a URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the previous overload, but the address comes as an EndpointAddress, which can
        ''' also carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client with no configuration at all. The caller supplies both the binding and
        ''' the address, which must agree with each other in transport scheme.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this message-level form from everyday IntelliSense.
        ''' Callers normally use the plain-argument overload that follows.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Register_Version(ByVal request As Register_VersionRequest) As Register_VersionResponse Implements MinoNix.Product_Registration.RegisterProductSoap.Register_Version
            ' MyBase.Channel is the inner channel that ClientBase creates when it is first used.
            ' This line only forwards the request, so any communication or fault exception passes
            ' straight to the caller.
            Return MyBase.Channel.Register_Version(request)
        End Function
        
        ''' <summary>
        ''' Convenience form with no arguments. It sends a request whose body has no fields set and
        ''' returns the one string result.
        ''' </summary>
        Public Function Register_Version() As String
            Dim inValue As Register_VersionRequest = New Register_VersionRequest()
            inValue.Body = New Register_VersionRequestBody()
            ' The call goes through the interface, so it reaches the Implements method whatever
            ' that method's public name is. The same pattern is used by every overload below,
            ' including those whose message-level methods carry longer names.
            Dim retVal As Register_VersionResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).Register_Version(inValue)
            ' If the reply has no body, reading Body here raises a NullReferenceException instead
            ' of returning Nothing.
            Return retVal.Body.Register_VersionResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Send_Message(ByVal request As Send_MessageRequest) As Send_MessageResponse Implements MinoNix.Product_Registration.RegisterProductSoap.Send_Message
            Return MyBase.Channel.Send_Message(request)
        End Function
        
        ''' <summary>
        ''' Sub form of Send_Message that fills Subject and TextBody, sends them, and ignores the
        ''' response. The call still waits for the reply, so transport errors and faults still
        ''' surface here.
        ''' </summary>
        Public Sub Send_Message(ByVal Subject As String, ByVal TextBody As String)
            Dim inValue As Send_MessageRequest = New Send_MessageRequest()
            inValue.Body = New Send_MessageRequestBody()
            inValue.Body.Subject = Subject
            inValue.Body.TextBody = TextBody
            ' retVal is assigned but never read, because the response carries nothing this
            ' overload returns.
            Dim retVal As Send_MessageResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).Send_Message(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ping(ByVal request As PingRequest) As PingResponse Implements MinoNix.Product_Registration.RegisterProductSoap.Ping
            Return MyBase.Channel.Ping(request)
        End Function
        
        ''' <summary>
        ''' Returns the PingResult string from the reply. As with the other overloads, a reply
        ''' without a body throws instead of returning Nothing.
        ''' </summary>
        Public Function Ping() As String
            Dim inValue As PingRequest = New PingRequest()
            inValue.Body = New PingRequestBody()
            Dim retVal As PingResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).Ping(inValue)
            Return retVal.Body.PingResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetRegistrations(ByVal request As GetRegistrationsRequest) As GetRegistrationsResponse Implements MinoNix.Product_Registration.RegisterProductSoap.GetRegistrations
            Return MyBase.Channel.GetRegistrations(request)
        End Function
        
        ''' <summary>
        ''' Startdate is typed Date while EndDate is typed String. Each is copied into the request
        ''' body as given, so this method does no parsing or formatting of EndDate.
        ''' </summary>
        Public Function GetRegistrations(ByVal Password As String, ByVal Startdate As Date, ByVal EndDate As String) As String
            Dim inValue As GetRegistrationsRequest = New GetRegistrationsRequest()
            inValue.Body = New GetRegistrationsRequestBody()
            inValue.Body.Password = Password
            inValue.Body.Startdate = Startdate
            inValue.Body.EndDate = EndDate
            ' The result comes back as a single string in GetRegistrationsResult. This method does
            ' not interpret it.
            Dim retVal As GetRegistrationsResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).GetRegistrations(inValue)
            Return retVal.Body.GetRegistrationsResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegisterPocket(ByVal request As RegisterPocketRequest) As RegisterPocketResponse Implements MinoNix.Product_Registration.RegisterProductSoap.RegisterPocket
            Return MyBase.Channel.RegisterPocket(request)
        End Function
        
        ''' <summary>
        ''' Copies all seven strings into the request body in the order they are declared, and none
        ''' of them is checked for Nothing or empty here. Changing the parameter order would
        ''' silently put values into the wrong body fields for existing callers.
        ''' </summary>
        Public Function RegisterPocket(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String) As String
            Dim inValue As RegisterPocketRequest = New RegisterPocketRequest()
            inValue.Body = New RegisterPocketRequestBody()
            inValue.Body.Name = Name
            inValue.Body.Company = Company
            inValue.Body.Email = Email
            inValue.Body.Source = Source
            inValue.Body.DownloadSite = DownloadSite
            inValue.Body.Version = Version
            inValue.Body.Comments = Comments
            ' Routed through the interface like the others, so the message-level method below
            ' handles the call.
            Dim retVal As RegisterPocketResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).RegisterPocket(inValue)
            Return retVal.Body.RegisterPocketResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegisterDesktop(ByVal request As RegisterDesktopRequest) As RegisterDesktopResponse Implements MinoNix.Product_Registration.RegisterProductSoap.RegisterDesktop
            Return MyBase.Channel.RegisterDesktop(request)
        End Function
        
        ''' <summary>
        ''' The argument named NotUsed is still copied into the body and sent. Dropping it would
        ''' change the parameter list that callers rely on, not just the wire message.
        ''' </summary>
        Public Function RegisterDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Product As String, ByVal NotUsed As String, ByVal Version As String, ByVal OtherEmail As String) As String
            Dim inValue As RegisterDesktopRequest = New RegisterDesktopRequest()
            inValue.Body = New RegisterDesktopRequestBody()
            inValue.Body.Name = Name
            inValue.Body.Company = Company
            inValue.Body.Email = Email
            inValue.Body.Product = Product
            inValue.Body.NotUsed = NotUsed
            inValue.Body.Version = Version
            inValue.Body.OtherEmail = OtherEmail
            ' Returns RegisterDesktopResult unchanged. Any meaning of that string is defined by
            ' the server.
            Dim retVal As RegisterDesktopResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).RegisterDesktop(inValue)
            Return retVal.Body.RegisterDesktopResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegisterMobile(ByVal request As RegisterMobileRequest) As RegisterMobileResponse Implements MinoNix.Product_Registration.RegisterProductSoap.RegisterMobile
            Return MyBase.Channel.RegisterMobile(request)
        End Function
        
        ''' <summary>
        ''' RegisterMobile sends five fields, with ProductName in the fourth position where the
        ''' desktop form sends Product.
        ''' </summary>
        Public Function RegisterMobile(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String) As String
            Dim inValue As RegisterMobileRequest = New RegisterMobileRequest()
            inValue.Body = New RegisterMobileRequestBody()
            inValue.Body.Name = Name
            inValue.Body.Company = Company
            inValue.Body.Email = Email
            inValue.Body.ProductName = ProductName
            inValue.Body.Version = Version
            Dim retVal As RegisterMobileResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).RegisterMobile(inValue)
            Return retVal.Body.RegisterMobileResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function LicenseDesktop(ByVal request As LicenseDesktopRequest) As LicenseDesktopResponse Implements MinoNix.Product_Registration.RegisterProductSoap.LicenseDesktop
            Return MyBase.Channel.LicenseDesktop(request)
        End Function
        
        ''' <summary>
        ''' LicenseDesktop extends the desktop registration fields with LicenseKey, and here
        ''' OtherEmail comes before Version. That order differs from RegisterDesktop, so positional
        ''' callers must not assume the two overloads line up.
        ''' </summary>
        Public Function LicenseDesktop(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal OtherEmail As String, ByVal Version As String, ByVal LicenseKey As String) As String
            Dim inValue As LicenseDesktopRequest = New LicenseDesktopRequest()
            inValue.Body = New LicenseDesktopRequestBody()
            inValue.Body.Name = Name
            inValue.Body.Company = Company
            inValue.Body.Email = Email
            inValue.Body.ProductName = ProductName
            inValue.Body.OtherEmail = OtherEmail
            inValue.Body.Version = Version
            inValue.Body.LicenseKey = LicenseKey
            ' The whole request, key included, goes out in one message, and the reply's
            ' LicenseDesktopResult string is returned unchanged.
            Dim retVal As LicenseDesktopResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).LicenseDesktop(inValue)
            Return retVal.Body.LicenseDesktopResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function LicenseMobile(ByVal request As LicenseMobileRequest) As LicenseMobileResponse Implements MinoNix.Product_Registration.RegisterProductSoap.LicenseMobile
            Return MyBase.Channel.LicenseMobile(request)
        End Function
        
        ''' <summary>
        ''' LicenseMobile sends the mobile registration fields plus LicenseKey, which makes six
        ''' strings in total.
        ''' </summary>
        Public Function LicenseMobile(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String, ByVal LicenseKey As String) As String
            Dim inValue As LicenseMobileRequest = New LicenseMobileRequest()
            inValue.Body = New LicenseMobileRequestBody()
            inValue.Body.Name = Name
            inValue.Body.Company = Company
            inValue.Body.Email = Email
            inValue.Body.ProductName = ProductName
            inValue.Body.Version = Version
            inValue.Body.LicenseKey = LicenseKey
            Dim retVal As LicenseMobileResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).LicenseMobile(inValue)
            Return retVal.Body.LicenseMobileResult
        End Function
        
        ''' <summary>
        ''' The message-level method has a longer name than the interface member it implements. Code
        ''' holding a RegisterProductSoap reference reaches it as LicenseKeyExpand, while code
        ''' holding the class sees only this prefixed name and the string overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Product_Registration_RegisterProductSoap_LicenseKeyExpand(ByVal request As LicenseKeyExpandRequest) As LicenseKeyExpandResponse Implements MinoNix.Product_Registration.RegisterProductSoap.LicenseKeyExpand
            Return MyBase.Channel.LicenseKeyExpand(request)
        End Function
        
        ''' <summary>
        ''' Wraps a single LicenseKey string and returns the expanded string that the server sends
        ''' back.
        ''' </summary>
        Public Function LicenseKeyExpand(ByVal LicenseKey As String) As String
            Dim inValue As LicenseKeyExpandRequest = New LicenseKeyExpandRequest()
            inValue.Body = New LicenseKeyExpandRequestBody()
            inValue.Body.LicenseKey = LicenseKey
            Dim retVal As LicenseKeyExpandResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).LicenseKeyExpand(inValue)
            Return retVal.Body.LicenseKeyExpandResult
        End Function
        
        ''' <summary>
        ''' This member is also renamed on the class, so the public name VerifyLicenseKey below
        ''' refers only to the Boolean-returning string overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Product_Registration_RegisterProductSoap_VerifyLicenseKey(ByVal request As VerifyLicenseKeyRequest) As VerifyLicenseKeyResponse Implements MinoNix.Product_Registration.RegisterProductSoap.VerifyLicenseKey
            Return MyBase.Channel.VerifyLicenseKey(request)
        End Function
        
        ''' <summary>
        ''' Returns the server's Boolean verdict. No check is made on the client side, and a Nothing
        ''' key is sent exactly as it is.
        ''' </summary>
        Public Function VerifyLicenseKey(ByVal LicenseKey As String) As Boolean
            Dim inValue As VerifyLicenseKeyRequest = New VerifyLicenseKeyRequest()
            inValue.Body = New VerifyLicenseKeyRequestBody()
            inValue.Body.LicenseKey = LicenseKey
            Dim retVal As VerifyLicenseKeyResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).VerifyLicenseKey(inValue)
            Return retVal.Body.VerifyLicenseKeyResult
        End Function
        
        ''' <summary>
        ''' Same naming pattern as the other renamed members: this one implements VerifyMobileKey
        ''' but is exposed on the class with the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Product_Registration_RegisterProductSoap_VerifyMobileKey(ByVal request As VerifyMobileKeyRequest) As VerifyMobileKeyResponse Implements MinoNix.Product_Registration.RegisterProductSoap.VerifyMobileKey
            Return MyBase.Channel.VerifyMobileKey(request)
        End Function
        
        ''' <summary>
        ''' Works the same way as VerifyLicenseKey, but calls the VerifyMobileKey action, so the two
        ''' checks can give different answers for the same key string.
        ''' </summary>
        Public Function VerifyMobileKey(ByVal LicenseKey As String) As Boolean
            Dim inValue As VerifyMobileKeyRequest = New VerifyMobileKeyRequest()
            inValue.Body = New VerifyMobileKeyRequestBody()
            inValue.Body.LicenseKey = LicenseKey
            Dim retVal As VerifyMobileKeyResponse = CType(Me,MinoNix.Product_Registration.RegisterProductSoap).VerifyMobileKey(inValue)
            Return retVal.Body.VerifyMobileKeyResult
        End Function
    End Class
    
End Namespace
