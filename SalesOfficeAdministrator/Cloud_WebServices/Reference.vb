' Defines the SOAP message shapes a client uses to call a remote service's operations: getting,
' viewing and creating definitions, pinging, and fetching list batches. Each operation has a
' request and a response message contract, and each of these holds one Body member. The Body
' member's attribute names the operation's XML element. That Body points to a data contract class
' carrying the operation's parameters or its single string result. Because every message contract
' is unwrapped, the Body element is written directly as the SOAP body's child, so element names,
' the namespace and member Order values here fix the exact wire format. Apart from
' PingRequestBody, each class has a parameterless constructor and a positional one that copies its
' arguments into the fields.
Namespace Cloud_WebServices
    
    ''' <summary>
    ''' Request message for Definition_Get. With IsWrapped false no extra wrapper element is
    ''' emitted, so the Body field itself becomes the SOAP body element, named by its
    ''' MessageBodyMember attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definition_GetRequest
        
        ''' <summary>
        ''' Name and Namespace here set the XML element written into the SOAP body. Renaming the
        ''' field does not change the wire format, but changing either string does, so they must
        ''' stay in step with the service's schema.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definition_Get", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Definition_GetRequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing, so a caller using this constructor has to assign Body before the
        ''' message is sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body by reference, so changes made to that body object before sending are
        ''' reflected in the message.
        ''' </summary>
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Definition_GetRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters of Definition_Get, serialized in the service's namespace. The Order values fix
    ''' the child element sequence as IsPublic, DefinitionID, Page.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Definition_GetRequestBody
        
        ''' <summary>
        ''' Value-type members carry no EmitDefaultValue setting, so False is still written rather
        ''' than omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public IsPublic As Boolean
        
        ''' <summary>
        ''' A DefinitionID of 0 is sent as an explicit element, not left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public DefinitionID As Integer
        
        ''' <summary>
        ''' Page is passed through unchanged; nothing here checks its range, so zero or negative
        ''' values reach the service as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Page As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order matches wire order: New(True, 42, 1) sends IsPublic true, DefinitionID
        ''' 42, Page 1.
        ''' </summary>
        Public Sub New(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal Page As Integer)
            MyBase.New
            Me.IsPublic = IsPublic
            Me.DefinitionID = DefinitionID
            Me.Page = Page
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for Definition_Get; the unwrapped Definition_GetResponse element of the reply
    ''' is read into Body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definition_GetResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definition_GetResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Definition_GetResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Definition_GetResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Definition_GetResponseBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a Nothing result is omitted when written. If a reply lacks
        ''' this element, the field stays Nothing, so readers need to check for Nothing before using
        ''' it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Definition_GetResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Definition_GetResult As String)
            MyBase.New
            Me.Definition_GetResult = Definition_GetResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Definitions_View, built like the other unwrapped requests: one Body
    ''' element named after the operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definitions_ViewRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definitions_View", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Definitions_ViewRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Definitions_ViewRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Search criteria for Definitions_View. Only SearchPublic is always sent; each string left as
    ''' Nothing is omitted from the XML, so a caller sets just the filters it needs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Definitions_ViewRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SearchPublic As Boolean
        
        ''' <summary>
        ''' Orders 1 to 4 keep the string filters after SearchPublic in this sequence; renumbering
        ''' them changes the element layout on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ListName_PrivateOnly As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Type As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public SearchName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public SearchKeyWord_PublicOnly As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments are copied positionally. Only Nothing, the default for String, causes a filter
        ''' to be omitted; any other string value is sent.
        ''' </summary>
        Public Sub New(ByVal SearchPublic As Boolean, ByVal ListName_PrivateOnly As String, ByVal Type As String, ByVal SearchName As String, ByVal SearchKeyWord_PublicOnly As String)
            MyBase.New
            Me.SearchPublic = SearchPublic
            Me.ListName_PrivateOnly = ListName_PrivateOnly
            Me.Type = Type
            Me.SearchName = SearchName
            Me.SearchKeyWord_PublicOnly = SearchKeyWord_PublicOnly
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definitions_ViewResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definitions_ViewResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Definitions_ViewResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Definitions_ViewResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the Definitions_View result as raw text; nothing here parses it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Definitions_ViewResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Definitions_ViewResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Definitions_ViewResult As String)
            MyBase.New
            Me.Definitions_ViewResult = Definitions_ViewResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Definition_Create; Body becomes the Definition_Create element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definition_CreateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definition_Create", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Definition_CreateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Definition_CreateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Fields of a definition to create. IsPublic is always sent, and each of the seven strings is
    ''' sent only when it is not Nothing, in the Order sequence 0 to 7.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Definition_CreateRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public IsPublic As Boolean
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Type As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Version As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Description As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Definition As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public ListName_PrivateOnly As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public KeyWords_PublicOnly As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The eight arguments map one to one onto the fields in wire order; for example, passing
        ''' Nothing as the last argument leaves KeyWords_PublicOnly out of the request.
        ''' </summary>
        Public Sub New(ByVal IsPublic As Boolean, ByVal Type As String, ByVal Name As String, ByVal Version As String, ByVal Description As String, ByVal Definition As String, ByVal ListName_PrivateOnly As String, ByVal KeyWords_PublicOnly As String)
            MyBase.New
            Me.IsPublic = IsPublic
            Me.Type = Type
            Me.Name = Name
            Me.Version = Version
            Me.Description = Description
            Me.Definition = Definition
            Me.ListName_PrivateOnly = ListName_PrivateOnly
            Me.KeyWords_PublicOnly = KeyWords_PublicOnly
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definition_CreateResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definition_CreateResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Definition_CreateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Definition_CreateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Single string result of Definition_Create. It is omitted when Nothing and left Nothing when
    ''' absent from a reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Definition_CreateResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Definition_CreateResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Definition_CreateResult As String)
            MyBase.New
            Me.Definition_CreateResult = Definition_CreateResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Ping, whose body carries no parameters.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PingRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Ping", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.PingRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.PingRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no data members, so the Ping element is sent empty. Unlike the other bodies, its
    ''' DataContract sets no Namespace, so it falls back to the default data contract namespace
    ''' built from the CLR namespace. The Ping element itself still takes the namespace given on
    ''' PingRequest.Body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class PingRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for Ping; the PingResponse element of the reply is read into Body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PingResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PingResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.PingResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.PingResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for List_GetBatchByOwner.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetBatchByOwnerRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetBatchByOwner", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.List_GetBatchByOwnerRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.List_GetBatchByOwnerRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for List_GetBatchByOwner. ListName and SalesOwners are omitted when Nothing,
    ''' while ItemType, StartIndex and EndIndex are always written, including zero values.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_GetBatchByOwnerRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        ''' <summary>
        ''' StartIndex and EndIndex are Long and are serialized as 64-bit integers. Nothing here
        ''' checks that StartIndex is no greater than EndIndex, so an inverted range is sent
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public StartIndex As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public EndIndex As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public SalesOwners As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' For example, New(name, 2, 0, 49, owners) sends ListName, ItemType 2, StartIndex 0,
        ''' EndIndex 49 and SalesOwners, in that order.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal SalesOwners As String)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.StartIndex = StartIndex
            Me.EndIndex = EndIndex
            Me.SalesOwners = SalesOwners
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for List_GetBatchByOwner.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetBatchByOwnerResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetBatchByOwnerResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.List_GetBatchByOwnerResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.List_GetBatchByOwnerResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_GetBatchByOwnerResponseBody
        
        ''' <summary>
        ''' The whole batch arrives as one string, which stays Nothing if the reply omits the
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_GetBatchByOwnerResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_GetBatchByOwnerResult As String)
            MyBase.New
            Me.List_GetBatchByOwnerResult = List_GetBatchByOwnerResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for List_GetBatch, unwrapped like the others so Body becomes the
    ''' List_GetBatch element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetBatchRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetBatch", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.List_GetBatchRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body reference; if Nothing is passed, Body stays Nothing.
        ''' </summary>
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.List_GetBatchRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
End Namespace
