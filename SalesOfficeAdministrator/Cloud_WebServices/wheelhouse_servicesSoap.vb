Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace Cloud_WebServices
    
    ''' <summary>
    ''' ConfigurationName must equal the contract attribute of the client endpoint in the
    ''' application configuration. If either side is renamed alone, the client cannot find its
    ''' endpoint. The Namespace is written into the SOAP messages, so it has to match the namespace
    ''' the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://vendor.example/wheelhouse/", ConfigurationName:="Cloud_WebServices.wheelhouse_servicesSoap")>  _
    Public Interface wheelhouse_servicesSoap
        
        ''' <summary>
        ''' The service picks the operation to run from each Action string, so every Action must
        ''' match the service's operation exactly. The order of the members in this interface does
        ''' not matter. ReplyAction "*" means the reply's action is not checked against a specific
        ''' value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Definition_Get", ReplyAction:="*")>  _
        Function Definition_Get(ByVal request As Definition_GetRequest) As Definition_GetResponse
        
        ''' <summary>
        ''' This operation takes plain parameters instead of a request object, unlike the others
        ''' here. The parameter names IsPublic and DefinitionID therefore become the element names
        ''' in the message body, and renaming them changes what is sent over the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Definition_Delete", ReplyAction:="*")>  _
        Function Definition_Delete(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer) As Integer
        
        ''' <summary>
        ''' Operations typed with a Request class and a matching Response class carry their inputs
        ''' and results inside those classes. Fields are added or changed there, not in this
        ''' signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Definitions_View", ReplyAction:="*")>  _
        Function Definitions_View(ByVal request As Definitions_ViewRequest) As Definitions_ViewResponse
        
        ''' <summary>
        ''' Each Action in this interface is the contract Namespace with the operation name
        ''' appended, so Definition_Create's Action is that Namespace followed by
        ''' "Definition_Create"; a new operation should follow the same pattern to line up with the
        ''' service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Definition_Create", ReplyAction:="*")>  _
        Function Definition_Create(ByVal request As Definition_CreateRequest) As Definition_CreateResponse
        
        ''' <summary>
        ''' IsOneWay is left at its default of False, so a call to Ping through the channel blocks
        ''' until a reply arrives, the binding's send timeout expires, or a SOAP fault comes back
        ''' and is raised as an exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Ping", ReplyAction:="*")>  _
        Function Ping(ByVal request As PingRequest) As PingResponse
        
        ''' <summary>
        ''' List_GetBatchByOwner and List_GetBatch below are separate actions with separate request
        ''' types, so choosing between them means calling a different method, not setting a flag on
        ''' one request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_GetBatchByOwner", ReplyAction:="*")>  _
        Function List_GetBatchByOwner(ByVal request As List_GetBatchByOwnerRequest) As List_GetBatchByOwnerResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_GetBatch", ReplyAction:="*")>  _
        Function List_GetBatch(ByVal request As List_GetBatchRequest) As List_GetBatchResponse
        
        ''' <summary>
        ''' The underscores differ between List_Get_ByOwner here and List_GetBatchByOwner above;
        ''' each Action has to be kept exactly as written, not brought into one naming style.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Get_ByOwner", ReplyAction:="*")>  _
        Function List_Get_ByOwner(ByVal request As List_Get_ByOwnerRequest) As List_Get_ByOwnerResponse
        
        ''' <summary>
        ''' List_Get has its own request and response pair, not shared with List_Get_ByOwner, so a
        ''' field added to one request class does not appear in the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Get", ReplyAction:="*")>  _
        Function List_Get(ByVal request As List_GetRequest) As List_GetResponse
        
        ''' <summary>
        ''' Because Action is given explicitly, renaming the Visual Basic method alone leaves the
        ''' message unchanged; changing the Action text alone changes the message and stops it
        ''' matching the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Put", ReplyAction:="*")>  _
        Function List_Put(ByVal request As List_PutRequest) As List_PutResponse
        
        ''' <summary>
        ''' ItemsDelete_ByOwner has no underscore between Items and Delete, unlike Item_Delete
        ''' further down; the two spellings are distinct actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/ItemsDelete_ByOwner", ReplyAction:="*")>  _
        Function ItemsDelete_ByOwner(ByVal request As ItemsDelete_ByOwnerRequest) As ItemsDelete_ByOwnerResponse
        
        ''' <summary>
        ''' Nothing in this interface requires one operation to be called before another, so any
        ''' sequence the service expects, such as among the list operations, is not expressed here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Clear", ReplyAction:="*")>  _
        Function List_Clear(ByVal request As List_ClearRequest) As List_ClearResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Delete", ReplyAction:="*")>  _
        Function List_Delete(ByVal request As List_DeleteRequest) As List_DeleteResponse
        
        ''' <summary>
        ''' List_Backup_Delete, List_Backup, List_Backup_Restore and List_Backup_Exists share a name
        ''' prefix but are four independent actions, each with its own request and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Backup_Delete", ReplyAction:="*")>  _
        Function List_Backup_Delete(ByVal request As List_Backup_DeleteRequest) As List_Backup_DeleteResponse
        
        ''' <summary>
        ''' List_DeleteByLicenseKey is a separate action from List_Delete above, so the service
        ''' receives different messages for the two calls even though both names contain Delete.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_DeleteByLicenseKey", ReplyAction:="*")>  _
        Function List_DeleteByLicenseKey(ByVal request As List_DeleteByLicenseKeyRequest) As List_DeleteByLicenseKeyResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Backup", ReplyAction:="*")>  _
        Function List_Backup(ByVal request As List_BackupRequest) As List_BackupResponse
        
        ''' <summary>
        ''' List_Backup_Restore sits after List_Backup here, but that placement says nothing about
        ''' call order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Backup_Restore", ReplyAction:="*")>  _
        Function List_Backup_Restore(ByVal request As List_Backup_RestoreRequest) As List_Backup_RestoreResponse
        
        ''' <summary>
        ''' List_Create and Definition_Create earlier are separate actions with their own request
        ''' types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Create", ReplyAction:="*")>  _
        Function List_Create(ByVal request As List_CreateRequest) As List_CreateResponse
        
        ''' <summary>
        ''' Items_Put and List_Put are distinct actions whose names differ only in the part before
        ''' the underscore, so a call to the wrong one still reaches the service as a valid but
        ''' different operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Items_Put", ReplyAction:="*")>  _
        Function Items_Put(ByVal request As Items_PutRequest) As Items_PutResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Backup_Exists", ReplyAction:="*")>  _
        Function List_Backup_Exists(ByVal request As List_Backup_ExistsRequest) As List_Backup_ExistsResponse
        
        ''' <summary>
        ''' List_Exists and List_Backup_Exists are separate actions; calling one does not touch the
        ''' other's message types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Exists", ReplyAction:="*")>  _
        Function List_Exists(ByVal request As List_ExistsRequest) As List_ExistsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_FromKey", ReplyAction:="*")>  _
        Function List_FromKey(ByVal request As List_FromKeyRequest) As List_FromKeyResponse
        
        ''' <summary>
        ''' List_Login returns its result inside List_LoginResponse, so the client gets nothing back
        ''' from this call until that response message has been read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Login", ReplyAction:="*")>  _
        Function List_Login(ByVal request As List_LoginRequest) As List_LoginResponse
        
        ''' <summary>
        ''' List_Get_Password and List_Get_Email below have parallel names and each has its own
        ''' request and response pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Get_Password", ReplyAction:="*")>  _
        Function List_Get_Password(ByVal request As List_Get_PasswordRequest) As List_Get_PasswordResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Get_Email", ReplyAction:="*")>  _
        Function List_Get_Email(ByVal request As List_Get_EmailRequest) As List_Get_EmailResponse
        
        ''' <summary>
        ''' SendEmail and SendPassword below use the same request-and-response form as every other
        ''' operation here except Definition_Delete, so each waits for a reply before returning.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/SendEmail", ReplyAction:="*")>  _
        Function SendEmail(ByVal request As SendEmailRequest) As SendEmailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/SendPassword", ReplyAction:="*")>  _
        Function SendPassword(ByVal request As SendPasswordRequest) As SendPasswordResponse
        
        ''' <summary>
        ''' List_Change is routed only by its Action; the contract attribute gives no other way to
        ''' tell it apart from the other List operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_Change", ReplyAction:="*")>  _
        Function List_Change(ByVal request As List_ChangeRequest) As List_ChangeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_GetDateCreated", ReplyAction:="*")>  _
        Function List_GetDateCreated(ByVal request As List_GetDateCreatedRequest) As List_GetDateCreatedResponse
        
        ''' <summary>
        ''' List_IsLicensed and List_DeleteByLicenseKey above are separate actions whose names both
        ''' refer to licensing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/List_IsLicensed", ReplyAction:="*")>  _
        Function List_IsLicensed(ByVal request As List_IsLicensedRequest) As List_IsLicensedResponse
        
        ''' <summary>
        ''' Item_Delete, singular, is distinct from ItemsDelete_ByOwner above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Item_Delete", ReplyAction:="*")>  _
        Function Item_Delete(ByVal request As Item_DeleteRequest) As Item_DeleteResponse
        
        ''' <summary>
        ''' Items_CountByOwners and Items_Count below are separate actions, so choosing between them
        ''' means calling a different method, as with the List_GetBatch pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Items_CountByOwners", ReplyAction:="*")>  _
        Function Items_CountByOwners(ByVal request As Items_CountByOwnersRequest) As Items_CountByOwnersResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Items_Count", ReplyAction:="*")>  _
        Function Items_Count(ByVal request As Items_CountRequest) As Items_CountResponse
        
        ''' <summary>
        ''' Items_Get and Items_View below are separate actions with their own request and response
        ''' types, as Definition_Get and Definitions_View are near the top.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Items_Get", ReplyAction:="*")>  _
        Function Items_Get(ByVal request As Items_GetRequest) As Items_GetResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Items_View", ReplyAction:="*")>  _
        Function Items_View(ByVal request As Items_ViewRequest) As Items_ViewResponse
        
        ''' <summary>
        ''' Item_RowNumber is singular like Item_Delete, while the operations just above it use the
        ''' plural Items prefix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Item_RowNumber", ReplyAction:="*")>  _
        Function Item_RowNumber(ByVal request As Item_RowNumberRequest) As Item_RowNumberResponse
        
        ''' <summary>
        ''' The brackets only escape the identifier in Visual Basic. The call is still routed by the
        ''' Sum action above it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://vendor.example/wheelhouse/Sum", ReplyAction:="*")>  _
        Function [Sum](ByVal request As SumRequest) As SumResponse
    End Interface
    
End Namespace
