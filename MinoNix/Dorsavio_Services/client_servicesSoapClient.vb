' Gives callers a WCF client for the client_servicesSoap contract, which covers lists, items,
' definitions, registration, mail and ping calls. Most operations appear twice. One form takes the
' message-contract request object, implements the interface member and hands the request to the
' ClientBase channel. The other takes plain arguments, builds the request and its Body, calls back
' through the interface, and returns the single result field of the reply's Body. Three interface
' members (Definition_Delete, List_SetTimeUpdated, Item_Delete) already take plain arguments and
' go straight to the channel. All calls on one instance share the channel that ClientBase keeps,
' so the instance must stay open while calls are made and be closed or aborted once the caller is
' done.
Namespace Dorsavio_Services

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class client_servicesSoapClient
        Inherits System.ServiceModel.ClientBase(Of Dorsavio_Services.client_servicesSoap)
        Implements Dorsavio_Services.client_servicesSoap

        ''' <summary>
        ''' Takes binding and address from the client endpoint in the configuration file that
        ''' matches this contract. If the configuration offers no single endpoint to pick for the
        ''' contract, construction fails, so when several are configured use the overload that takes
        ''' a name.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Selects the configured client endpoint whose name equals endpointConfigurationName, and
        ''' takes both its binding and its address from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Keeps the named endpoint's binding and behaviors but replaces its configured address
        ''' with remoteAddress, given as a URI string. This lets one configuration entry serve
        ''' several hosts.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Same as the string overload, but the address arrives as an EndpointAddress object. That
        ''' object can also carry identity and address headers along with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Builds the client without reading the configuration file at all. The caller supplies
        ''' binding and address, so the binding has to agree with what the service expects, or the
        ''' first call fails.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' This method's name differs from the interface member it implements, so it is reached by
        ''' the member name only through the interface, which is how the GetNewRecordIndex overload
        ''' calls it. EditorBrowsableState.Advanced hides this request-object form from the editor's
        ''' completion lists under some settings, leaving the plain-argument overload as the visible
        ''' entry point. The same attribute and pattern recur on every request-object method below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_GetNewRecordIndex(ByVal request As GetNewRecordIndexRequest) As GetNewRecordIndexResponse Implements Dorsavio_Services.client_servicesSoap.GetNewRecordIndex
            ' MyBase.Channel is the proxy that ClientBase holds for this instance, and it opens
            ' automatically on first use. A SOAP fault or transport error comes back as an
            ' exception thrown from this line, and it passes through the calling overload
            ' unchanged.
            Return MyBase.Channel.GetNewRecordIndex(request)
        End Function

        ''' <summary>
        ''' Hides the message classes from callers. TableName goes into a fresh request body, the
        ''' request is sent, and only the integer result is handed back. For example,
        ''' GetNewRecordIndex("Orders") sets Body.TableName to "Orders" and returns
        ''' Body.GetNewRecordIndexResult from the reply.
        ''' </summary>
        Public Function GetNewRecordIndex(ByVal TableName As String) As Integer
            Dim inValue As GetNewRecordIndexRequest = New GetNewRecordIndexRequest
            inValue.Body = New GetNewRecordIndexRequestBody
            inValue.Body.TableName = TableName
            ' The cast to the interface makes the call land on the request-taking implementation
            ' above. Written as Me.GetNewRecordIndex(inValue), the call would resolve only against
            ' the String overload, because the implementing method carries another name.
            Dim retVal As GetNewRecordIndexResponse = CType(Me,Dorsavio_Services.client_servicesSoap).GetNewRecordIndex(inValue)
            ' Reads the reply's Body directly, so the reply is expected to carry one. Everything
            ' else in the response object is dropped.
            Return retVal.Body.GetNewRecordIndexResult
        End Function

        ''' <summary>
        ''' Here the implementing method keeps the interface member's name, so Ping(request) and the
        ''' parameterless Ping() sit side by side as overloads told apart only by their parameter
        ''' lists.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ping(ByVal request As PingRequest) As PingResponse Implements Dorsavio_Services.client_servicesSoap.Ping
            Return MyBase.Channel.Ping(request)
        End Function

        ''' <summary>
        ''' Inside this namespace the bare name PingRequest binds to this namespace's own type, not
        ''' to the same-named type of the other namespace. The body has no fields to fill, and the
        ''' method returns the reply's string unchanged. If the service cannot be reached, that
        ''' shows up as an exception from the channel call rather than as a return value.
        ''' </summary>
        Public Function Ping() As String
            Dim inValue As PingRequest = New PingRequest
            inValue.Body = New PingRequestBody
            Dim retVal As PingResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Ping(inValue)
            Return retVal.Body.PingResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PostNewRegistration(ByVal request As PostNewRegistrationRequest) As PostNewRegistrationResponse Implements Dorsavio_Services.client_servicesSoap.PostNewRegistration
            Return MyBase.Channel.PostNewRegistration(request)
        End Function

        ''' <summary>
        ''' The six arguments are copied field by field into the body without any checks, so Nothing
        ''' or empty strings reach the message as given. Being a Sub, it hands nothing back, and a
        ''' failed call is seen only as an exception.
        ''' </summary>
        Public Sub PostNewRegistration(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Product As String, ByVal Version As String, ByVal OtherEmail As String)
            Dim inValue As PostNewRegistrationRequest = New PostNewRegistrationRequest
            inValue.Body = New PostNewRegistrationRequestBody
            inValue.Body.Name = Name
            inValue.Body.Company = Company
            inValue.Body.Email = Email
            inValue.Body.Product = Product
            inValue.Body.Version = Version
            inValue.Body.OtherEmail = OtherEmail
            Dim retVal As PostNewRegistrationResponse = CType(Me,Dorsavio_Services.client_servicesSoap).PostNewRegistration(inValue)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendPassword(ByVal request As SendPasswordRequest) As SendPasswordResponse Implements Dorsavio_Services.client_servicesSoap.SendPassword
            Return MyBase.Channel.SendPassword(request)
        End Function

        ''' <summary>
        ''' Listname, UserName and Language are copied into the body unchanged, with Language
        ''' carried as a plain Integer. Like PostNewRegistration, it returns nothing, so the caller
        ''' learns of failure only through an exception.
        ''' </summary>
        Public Sub SendPassword(ByVal Listname As String, ByVal UserName As String, ByVal Language As Integer)
            Dim inValue As SendPasswordRequest = New SendPasswordRequest
            inValue.Body = New SendPasswordRequestBody
            inValue.Body.Listname = Listname
            inValue.Body.UserName = UserName
            inValue.Body.Language = Language
            Dim retVal As SendPasswordResponse = CType(Me,Dorsavio_Services.client_servicesSoap).SendPassword(inValue)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendEmail(ByVal request As SendEmailRequest) As SendEmailResponse Implements Dorsavio_Services.client_servicesSoap.SendEmail
            Return MyBase.Channel.SendEmail(request)
        End Function

        ''' <summary>
        ''' All four strings pass into the body as given, and this side checks neither the address
        ''' format nor the message length. As a Sub it discards the reply and reports failure only
        ''' by exception.
        ''' </summary>
        Public Sub SendEmail(ByVal UserName As String, ByVal SendToAddress As String, ByVal Subject As String, ByVal MessageText As String)
            Dim inValue As SendEmailRequest = New SendEmailRequest
            inValue.Body = New SendEmailRequestBody
            inValue.Body.UserName = UserName
            inValue.Body.SendToAddress = SendToAddress
            inValue.Body.Subject = Subject
            inValue.Body.MessageText = MessageText
            Dim retVal As SendEmailResponse = CType(Me,Dorsavio_Services.client_servicesSoap).SendEmail(inValue)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function [Sum](ByVal request As SumRequest) As SumResponse Implements Dorsavio_Services.client_servicesSoap.Sum
            Return MyBase.Channel.Sum(request)
        End Function

        ''' <summary>
        ''' ItemType is a Short here and in xItem_RowNumber but an Integer in the other list calls,
        ''' so only values from -32768 to 32767 fit. The total comes back as a Decimal, which keeps
        ''' base-ten values exact, unlike Double.
        ''' </summary>
        Public Function [Sum](ByVal ListName As String, ByVal ItemType As Short, ByVal FieldIndex As Integer) As Decimal
            Dim inValue As SumRequest = New SumRequest
            inValue.Body = New SumRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ItemType = ItemType
            inValue.Body.FieldIndex = FieldIndex
            ' The call goes through the interface as in the other overloads; the bracketed and
            ' plain spellings of Sum name the same member.
            Dim retVal As SumResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Sum(inValue)
            Return retVal.Body.SumResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Definition_Get(ByVal request As Definition_GetRequest) As Definition_GetResponse Implements Dorsavio_Services.client_servicesSoap.Definition_Get
            Return MyBase.Channel.Definition_Get(request)
        End Function

        ''' <summary>
        ''' Packs the three values into the body and returns the reply's string unchanged. Any
        ''' parsing of that string is left to the caller.
        ''' </summary>
        Public Function Definition_Get(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal Page As Integer) As String
            Dim inValue As Definition_GetRequest = New Definition_GetRequest
            inValue.Body = New Definition_GetRequestBody
            inValue.Body.IsPublic = IsPublic
            inValue.Body.DefinitionID = DefinitionID
            inValue.Body.Page = Page
            Dim retVal As Definition_GetResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Definition_Get(inValue)
            Return retVal.Body.Definition_GetResult
        End Function

        ''' <summary>
        ''' The interface declares this operation with plain parameters rather than a request
        ''' object, so there is no body to build. Both values go straight to the channel and the
        ''' Integer result comes back as is.
        ''' </summary>
        Public Function Definition_Delete(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer) As Integer Implements Dorsavio_Services.client_servicesSoap.Definition_Delete
            Return MyBase.Channel.Definition_Delete(IsPublic, DefinitionID)
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Definitions_View(ByVal request As Definitions_ViewRequest) As Definitions_ViewResponse Implements Dorsavio_Services.client_servicesSoap.Definitions_View
            Return MyBase.Channel.Definitions_View(request)
        End Function

        ''' <summary>
        ''' ListName_PrivateOnly and SearchKeyWord_PublicOnly are both copied into the body whatever
        ''' SearchPublic holds, so this client drops neither one based on the flag.
        ''' </summary>
        Public Function Definitions_View(ByVal SearchPublic As Boolean, ByVal ListName_PrivateOnly As String, ByVal Type As String, ByVal SearchName As String, ByVal SearchKeyWord_PublicOnly As String) As String
            Dim inValue As Definitions_ViewRequest = New Definitions_ViewRequest
            inValue.Body = New Definitions_ViewRequestBody
            inValue.Body.SearchPublic = SearchPublic
            inValue.Body.ListName_PrivateOnly = ListName_PrivateOnly
            inValue.Body.Type = Type
            inValue.Body.SearchName = SearchName
            inValue.Body.SearchKeyWord_PublicOnly = SearchKeyWord_PublicOnly
            Dim retVal As Definitions_ViewResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Definitions_View(inValue)
            Return retVal.Body.Definitions_ViewResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Definition_Create(ByVal request As Definition_CreateRequest) As Definition_CreateResponse Implements Dorsavio_Services.client_servicesSoap.Definition_Create
            Return MyBase.Channel.Definition_Create(request)
        End Function

        ''' <summary>
        ''' Each of the eight arguments maps onto the body field of the same name, and a Nothing
        ''' argument stays Nothing in the body. The string the service replies with is returned
        ''' unchanged.
        ''' </summary>
        Public Function Definition_Create(ByVal IsPublic As Boolean, ByVal Type As String, ByVal Name As String, ByVal Version As String, ByVal Description As String, ByVal Definition As String, ByVal ListName_PrivateOnly As String, ByVal KeyWords_PublicOnly As String) As String
            Dim inValue As Definition_CreateRequest = New Definition_CreateRequest
            inValue.Body = New Definition_CreateRequestBody
            inValue.Body.IsPublic = IsPublic
            inValue.Body.Type = Type
            inValue.Body.Name = Name
            inValue.Body.Version = Version
            inValue.Body.Description = Description
            inValue.Body.Definition = Definition
            inValue.Body.ListName_PrivateOnly = ListName_PrivateOnly
            inValue.Body.KeyWords_PublicOnly = KeyWords_PublicOnly
            Dim retVal As Definition_CreateResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Definition_Create(inValue)
            Return retVal.Body.Definition_CreateResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function List_GetBatchByOwner(ByVal request As List_GetBatchByOwnerRequest) As List_GetBatchByOwnerResponse Implements Dorsavio_Services.client_servicesSoap.List_GetBatchByOwner
            Return MyBase.Channel.List_GetBatchByOwner(request)
        End Function

        ''' <summary>
        ''' StartIndex and EndIndex are Long and are not compared here, so a start greater than the
        ''' end reaches the service as sent. Several owners have to share the single SalesOwners
        ''' string.
        ''' </summary>
        Public Function List_GetBatchByOwner(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal SalesOwners As String) As String
            Dim inValue As List_GetBatchByOwnerRequest = New List_GetBatchByOwnerRequest
            inValue.Body = New List_GetBatchByOwnerRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ItemType = ItemType
            inValue.Body.StartIndex = StartIndex
            inValue.Body.EndIndex = EndIndex
            inValue.Body.SalesOwners = SalesOwners
            Dim retVal As List_GetBatchByOwnerResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_GetBatchByOwner(inValue)
            Return retVal.Body.List_GetBatchByOwnerResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function List_GetBatch(ByVal request As List_GetBatchRequest) As List_GetBatchResponse Implements Dorsavio_Services.client_servicesSoap.List_GetBatch
            Return MyBase.Channel.List_GetBatch(request)
        End Function

        ''' <summary>
        ''' Same as List_GetBatchByOwner without the owner filter. For example, ListName "A",
        ''' ItemType 1, StartIndex 0 and EndIndex 99 fill four body fields, and the call returns the
        ''' reply's string for that range.
        ''' </summary>
        Public Function List_GetBatch(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long) As String
            Dim inValue As List_GetBatchRequest = New List_GetBatchRequest
            inValue.Body = New List_GetBatchRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ItemType = ItemType
            inValue.Body.StartIndex = StartIndex
            inValue.Body.EndIndex = EndIndex
            Dim retVal As List_GetBatchResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_GetBatch(inValue)
            Return retVal.Body.List_GetBatchResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function List_Get_ByOwner(ByVal request As List_Get_ByOwnerRequest) As List_Get_ByOwnerResponse Implements Dorsavio_Services.client_servicesSoap.List_Get_ByOwner
            Return MyBase.Channel.List_Get_ByOwner(request)
        End Function

        ''' <summary>
        ''' Sends only the list name and the SalesOwners string, with no type or range, and returns
        ''' the reply's string as is.
        ''' </summary>
        Public Function List_Get_ByOwner(ByVal ListName As String, ByVal SalesOwners As String) As String
            Dim inValue As List_Get_ByOwnerRequest = New List_Get_ByOwnerRequest
            inValue.Body = New List_Get_ByOwnerRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.SalesOwners = SalesOwners
            Dim retVal As List_Get_ByOwnerResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Get_ByOwner(inValue)
            Return retVal.Body.List_Get_ByOwnerResult
        End Function

        ''' <summary>
        ''' Implements the interface member under another name, so the plain-argument List_Get below
        ''' reaches it only through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_List_Get(ByVal request As List_GetRequest) As List_GetResponse Implements Dorsavio_Services.client_servicesSoap.List_Get
            Return MyBase.Channel.List_Get(request)
        End Function

        ''' <summary>
        ''' Wraps ListName, sends it, and returns the single string result of the reply.
        ''' </summary>
        Public Function List_Get(ByVal ListName As String) As String
            Dim inValue As List_GetRequest = New List_GetRequest
            inValue.Body = New List_GetRequestBody
            inValue.Body.ListName = ListName
            Dim retVal As List_GetResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Get(inValue)
            Return retVal.Body.List_GetResult
        End Function

        ''' <summary>
        ''' Plain-parameter interface member: the Long goes straight to the channel, and as a Sub
        ''' nothing comes back.
        ''' </summary>
        Public Sub List_SetTimeUpdated(ByVal ListName As Long) Implements Dorsavio_Services.client_servicesSoap.List_SetTimeUpdated
            MyBase.Channel.List_SetTimeUpdated(ListName)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_List_Get_lid(ByVal request As List_Get_lidRequest) As List_Get_lidResponse Implements Dorsavio_Services.client_servicesSoap.List_Get_lid
            Return MyBase.Channel.List_Get_lid(request)
        End Function

        ''' <summary>
        ''' Returns a Long taken from the reply body. The request carries only the list name.
        ''' </summary>
        Public Function List_Get_lid(ByVal ListName As String) As Long
            Dim inValue As List_Get_lidRequest = New List_Get_lidRequest
            inValue.Body = New List_Get_lidRequestBody
            inValue.Body.ListName = ListName
            Dim retVal As List_Get_lidResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Get_lid(inValue)
            Return retVal.Body.List_Get_lidResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function List_Put(ByVal request As List_PutRequest) As List_PutResponse Implements Dorsavio_Services.client_servicesSoap.List_Put
            Return MyBase.Channel.List_Put(request)
        End Function

        ''' <summary>
        ''' The whole list travels as one string, ListString, so very large values can run into the
        ''' message size quotas set on the bindings. The Integer result is returned unchanged.
        ''' </summary>
        Public Function List_Put(ByVal ListName As String, ByVal ListString As String) As Integer
            Dim inValue As List_PutRequest = New List_PutRequest
            inValue.Body = New List_PutRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ListString = ListString
            Dim retVal As List_PutResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Put(inValue)
            Return retVal.Body.List_PutResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_List_Clear(ByVal request As List_ClearRequest) As List_ClearResponse Implements Dorsavio_Services.client_servicesSoap.List_Clear
            Return MyBase.Channel.List_Clear(request)
        End Function

        ''' <summary>
        ''' Wraps ListName and sends it. As a Sub it keeps nothing from the reply, and failure
        ''' appears only as an exception.
        ''' </summary>
        Public Sub List_Clear(ByVal ListName As String)
            Dim inValue As List_ClearRequest = New List_ClearRequest
            inValue.Body = New List_ClearRequestBody
            inValue.Body.ListName = ListName
            Dim retVal As List_ClearResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Clear(inValue)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_List_Delete(ByVal request As List_DeleteRequest) As List_DeleteResponse Implements Dorsavio_Services.client_servicesSoap.List_Delete
            Return MyBase.Channel.List_Delete(request)
        End Function

        ''' <summary>
        ''' Returns the Boolean result field from the reply body, taken directly.
        ''' </summary>
        Public Function List_Delete(ByVal ListName As String) As Boolean
            Dim inValue As List_DeleteRequest = New List_DeleteRequest
            inValue.Body = New List_DeleteRequestBody
            inValue.Body.ListName = ListName
            Dim retVal As List_DeleteResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Delete(inValue)
            Return retVal.Body.List_DeleteResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function List_Login(ByVal request As List_LoginRequest) As List_LoginResponse Implements Dorsavio_Services.client_servicesSoap.List_Login
            Return MyBase.Channel.List_Login(request)
        End Function

        ''' <summary>
        ''' Copies both strings into the body and returns the service's Integer result. This client
        ''' does not interpret that number.
        ''' </summary>
        Public Function List_Login(ByVal ListName As String, ByVal Password As String) As Integer
            Dim inValue As List_LoginRequest = New List_LoginRequest
            inValue.Body = New List_LoginRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.Password = Password
            Dim retVal As List_LoginResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Login(inValue)
            Return retVal.Body.List_LoginResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_List_Get_Password(ByVal request As List_Get_PasswordRequest) As List_Get_PasswordResponse Implements Dorsavio_Services.client_servicesSoap.List_Get_Password
            Return MyBase.Channel.List_Get_Password(request)
        End Function

        ''' <summary>
        ''' Sends the list name and returns the reply's string field unchanged.
        ''' </summary>
        Public Function List_Get_Password(ByVal ListName As String) As String
            Dim inValue As List_Get_PasswordRequest = New List_Get_PasswordRequest
            inValue.Body = New List_Get_PasswordRequestBody
            inValue.Body.ListName = ListName
            Dim retVal As List_Get_PasswordResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Get_Password(inValue)
            Return retVal.Body.List_Get_PasswordResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function List_Create(ByVal request As List_CreateRequest) As List_CreateResponse Implements Dorsavio_Services.client_servicesSoap.List_Create
            Return MyBase.Channel.List_Create(request)
        End Function

        ''' <summary>
        ''' Fills three body fields, with SiteID as an Integer, and returns the Integer result from
        ''' the reply.
        ''' </summary>
        Public Function List_Create(ByVal ListName As String, ByVal Password As String, ByVal SiteID As Integer) As Integer
            Dim inValue As List_CreateRequest = New List_CreateRequest
            inValue.Body = New List_CreateRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.Password = Password
            inValue.Body.SiteID = SiteID
            Dim retVal As List_CreateResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Create(inValue)
            Return retVal.Body.List_CreateResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_List_Exists(ByVal request As List_ExistsRequest) As List_ExistsResponse Implements Dorsavio_Services.client_servicesSoap.List_Exists
            Return MyBase.Channel.List_Exists(request)
        End Function

        ''' <summary>
        ''' Returns the reply's Boolean, so the answer comes from the service on every call, and
        ''' nothing is cached on this side.
        ''' </summary>
        Public Function List_Exists(ByVal ListName As String) As Boolean
            Dim inValue As List_ExistsRequest = New List_ExistsRequest
            inValue.Body = New List_ExistsRequestBody
            inValue.Body.ListName = ListName
            Dim retVal As List_ExistsResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Exists(inValue)
            Return retVal.Body.List_ExistsResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function List_Change(ByVal request As List_ChangeRequest) As List_ChangeResponse Implements Dorsavio_Services.client_servicesSoap.List_Change
            Return MyBase.Channel.List_Change(request)
        End Function

        ''' <summary>
        ''' OptionalNewPassword is always written into the body, even when Nothing, because this
        ''' overload has no separate path that leaves it out.
        ''' </summary>
        Public Function List_Change(ByVal OldListName As String, ByVal NewListName As String, ByVal OptionalNewPassword As String) As Boolean
            Dim inValue As List_ChangeRequest = New List_ChangeRequest
            inValue.Body = New List_ChangeRequestBody
            inValue.Body.OldListName = OldListName
            inValue.Body.NewListName = NewListName
            inValue.Body.OptionalNewPassword = OptionalNewPassword
            Dim retVal As List_ChangeResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_Change(inValue)
            Return retVal.Body.List_ChangeResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_List_GetDateCreated(ByVal request As List_GetDateCreatedRequest) As List_GetDateCreatedResponse Implements Dorsavio_Services.client_servicesSoap.List_GetDateCreated
            Return MyBase.Channel.List_GetDateCreated(request)
        End Function

        ''' <summary>
        ''' The creation date arrives as a String, not a Date, so parsing it and matching its format
        ''' fall to the caller.
        ''' </summary>
        Public Function List_GetDateCreated(ByVal ListName As String) As String
            Dim inValue As List_GetDateCreatedRequest = New List_GetDateCreatedRequest
            inValue.Body = New List_GetDateCreatedRequestBody
            inValue.Body.ListName = ListName
            Dim retVal As List_GetDateCreatedResponse = CType(Me,Dorsavio_Services.client_servicesSoap).List_GetDateCreated(inValue)
            Return retVal.Body.List_GetDateCreatedResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ItemsDelete_ByOwner(ByVal request As ItemsDelete_ByOwnerRequest) As ItemsDelete_ByOwnerResponse Implements Dorsavio_Services.client_servicesSoap.ItemsDelete_ByOwner
            Return MyBase.Channel.ItemsDelete_ByOwner(request)
        End Function

        ''' <summary>
        ''' Sends the list name and one Owner string, and returns the Integer result as is.
        ''' </summary>
        Public Function ItemsDelete_ByOwner(ByVal ListName As String, ByVal Owner As String) As Integer
            Dim inValue As ItemsDelete_ByOwnerRequest = New ItemsDelete_ByOwnerRequest
            inValue.Body = New ItemsDelete_ByOwnerRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.Owner = Owner
            Dim retVal As ItemsDelete_ByOwnerResponse = CType(Me,Dorsavio_Services.client_servicesSoap).ItemsDelete_ByOwner(inValue)
            Return retVal.Body.ItemsDelete_ByOwnerResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Items_Delete(ByVal request As Items_DeleteRequest) As Items_DeleteResponse Implements Dorsavio_Services.client_servicesSoap.Items_Delete
            Return MyBase.Channel.Items_Delete(request)
        End Function

        ''' <summary>
        ''' GuidList is passed as one string without splitting or checking on this side. The result
        ''' comes back as a Long, wider than the Integer returned by ItemsDelete_ByOwner.
        ''' </summary>
        Public Function Items_Delete(ByVal ListName As String, ByVal GuidList As String) As Long
            Dim inValue As Items_DeleteRequest = New Items_DeleteRequest
            inValue.Body = New Items_DeleteRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.GuidList = GuidList
            Dim retVal As Items_DeleteResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Items_Delete(inValue)
            Return retVal.Body.Items_DeleteResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Items_Put(ByVal request As Items_PutRequest) As Items_PutResponse Implements Dorsavio_Services.client_servicesSoap.Items_Put
            Return MyBase.Channel.Items_Put(request)
        End Function

        ''' <summary>
        ''' Like List_Put, this sends the item data as one string, ItemListString, and returns the
        ''' service's Integer unchanged.
        ''' </summary>
        Public Function Items_Put(ByVal ListName As String, ByVal ItemListString As String) As Integer
            Dim inValue As Items_PutRequest = New Items_PutRequest
            inValue.Body = New Items_PutRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ItemListString = ItemListString
            Dim retVal As Items_PutResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Items_Put(inValue)
            Return retVal.Body.Items_PutResult
        End Function

        ''' <summary>
        ''' Another plain-parameter interface member: ItemID goes straight to the channel with no
        ''' request object. Because this is a Sub, the caller gets nothing back.
        ''' </summary>
        Public Sub Item_Delete(ByVal ItemID As Long) Implements Dorsavio_Services.client_servicesSoap.Item_Delete
            MyBase.Channel.Item_Delete(ItemID)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Items_CountByOwners(ByVal request As Items_CountByOwnersRequest) As Items_CountByOwnersResponse Implements Dorsavio_Services.client_servicesSoap.Items_CountByOwners
            Return MyBase.Channel.Items_CountByOwners(request)
        End Function

        ''' <summary>
        ''' Counts through the service using three body fields, and several owners share the single
        ''' SalesOwners string. The Integer result is returned unchanged.
        ''' </summary>
        Public Function Items_CountByOwners(ByVal ListName As String, ByVal ItemType As Integer, ByVal SalesOwners As String) As Integer
            Dim inValue As Items_CountByOwnersRequest = New Items_CountByOwnersRequest
            inValue.Body = New Items_CountByOwnersRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ItemType = ItemType
            inValue.Body.SalesOwners = SalesOwners
            Dim retVal As Items_CountByOwnersResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Items_CountByOwners(inValue)
            Return retVal.Body.Items_CountByOwnersResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Items_Count(ByVal request As Items_CountRequest) As Items_CountResponse Implements Dorsavio_Services.client_servicesSoap.Items_Count
            Return MyBase.Channel.Items_Count(request)
        End Function

        ''' <summary>
        ''' Same as Items_CountByOwners without the owner string. Both values are copied into the
        ''' body and the Integer result is returned.
        ''' </summary>
        Public Function Items_Count(ByVal ListName As String, ByVal ItemType As Integer) As Integer
            Dim inValue As Items_CountRequest = New Items_CountRequest
            inValue.Body = New Items_CountRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ItemType = ItemType
            Dim retVal As Items_CountResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Items_Count(inValue)
            Return retVal.Body.Items_CountResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Dorsavio_Services_client_servicesSoap_Items_Get(ByVal request As Items_GetRequest) As Items_GetResponse Implements Dorsavio_Services.client_servicesSoap.Items_Get
            Return MyBase.Channel.Items_Get(request)
        End Function

        ''' <summary>
        ''' The ID list is sent as one string and is neither split nor checked here, so "12,15,40"
        ''' reaches the service exactly as typed.
        ''' </summary>
        Public Function Items_Get(ByVal CommaDelimitedItemIDList As String) As String
            Dim inValue As Items_GetRequest = New Items_GetRequest
            inValue.Body = New Items_GetRequestBody
            inValue.Body.CommaDelimitedItemIDList = CommaDelimitedItemIDList
            Dim retVal As Items_GetResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Items_Get(inValue)
            Return retVal.Body.Items_GetResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Items_View(ByVal request As Items_ViewRequest) As Items_ViewResponse Implements Dorsavio_Services.client_servicesSoap.Items_View
            Return MyBase.Channel.Items_View(request)
        End Function

        ''' <summary>
        ''' StartItem and EndItem are Integer here, while the batch calls use Long bounds, so values
        ''' above 2147483647 cannot be passed. SortFieldIndex is sent as given.
        ''' </summary>
        Public Function Items_View(ByVal ListName As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer) As String
            Dim inValue As Items_ViewRequest = New Items_ViewRequest
            inValue.Body = New Items_ViewRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ItemType = ItemType
            inValue.Body.SortFieldIndex = SortFieldIndex
            inValue.Body.StartItem = StartItem
            inValue.Body.EndItem = EndItem
            Dim retVal As Items_ViewResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Items_View(inValue)
            Return retVal.Body.Items_ViewResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Items_View_ByOwner(ByVal request As Items_View_ByOwnerRequest) As Items_View_ByOwnerResponse Implements Dorsavio_Services.client_servicesSoap.Items_View_ByOwner
            Return MyBase.Channel.Items_View_ByOwner(request)
        End Function

        ''' <summary>
        ''' Takes a single Owner string, where the batch and count calls take SalesOwners. Otherwise
        ''' it fills the same fields as Items_View, and returns the reply's string.
        ''' </summary>
        Public Function Items_View_ByOwner(ByVal ListName As String, ByVal Owner As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer) As String
            Dim inValue As Items_View_ByOwnerRequest = New Items_View_ByOwnerRequest
            inValue.Body = New Items_View_ByOwnerRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.Owner = Owner
            inValue.Body.ItemType = ItemType
            inValue.Body.SortFieldIndex = SortFieldIndex
            inValue.Body.StartItem = StartItem
            inValue.Body.EndItem = EndItem
            Dim retVal As Items_View_ByOwnerResponse = CType(Me,Dorsavio_Services.client_servicesSoap).Items_View_ByOwner(inValue)
            Return retVal.Body.Items_View_ByOwnerResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function xItem_RowNumber(ByVal request As xItem_RowNumberRequest) As xItem_RowNumberResponse Implements Dorsavio_Services.client_servicesSoap.xItem_RowNumber
            Return MyBase.Channel.xItem_RowNumber(request)
        End Function

        ''' <summary>
        ''' ItemID is sent as a String and ItemType as a Short, and the row number comes back as a
        ''' Long read from the reply body.
        ''' </summary>
        Public Function xItem_RowNumber(ByVal ListName As String, ByVal ItemType As Short, ByVal SortFieldIndex As Integer, ByVal ItemID As String) As Long
            Dim inValue As xItem_RowNumberRequest = New xItem_RowNumberRequest
            inValue.Body = New xItem_RowNumberRequestBody
            inValue.Body.ListName = ListName
            inValue.Body.ItemType = ItemType
            inValue.Body.SortFieldIndex = SortFieldIndex
            inValue.Body.ItemID = ItemID
            Dim retVal As xItem_RowNumberResponse = CType(Me,Dorsavio_Services.client_servicesSoap).xItem_RowNumber(inValue)
            Return retVal.Body.xItem_RowNumberResult
        End Function
    End Class
End Namespace
