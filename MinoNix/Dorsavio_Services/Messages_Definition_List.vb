' Message contracts of client_servicesSoap (the cloud service) that no other file of Dorsavio_Services holds.
' Copied from 003's Cloud_WebServices with this contract's XML namespace; List_DeleteResponseBody (Boolean result),
' List_Get_lid* and List_LoginRequest* are written from the contract and client_servicesSoapClient.
Option Strict Off
Option Explicit On

Namespace Dorsavio_Services
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definition_GetRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definition_Get", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As Definition_GetRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Definition_GetRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class Definition_GetRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public IsPublic As Boolean
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public DefinitionID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Page As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal Page As Integer)
            MyBase.New
            Me.IsPublic = IsPublic
            Me.DefinitionID = DefinitionID
            Me.Page = Page
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definition_GetResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definition_GetResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As Definition_GetResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Definition_GetResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class Definition_GetResponseBody
        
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definitions_ViewRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definitions_View", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As Definitions_ViewRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Definitions_ViewRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class Definitions_ViewRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SearchPublic As Boolean
        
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
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definitions_ViewResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As Definitions_ViewResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Definitions_ViewResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Definition_CreateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definition_Create", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As Definition_CreateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Definition_CreateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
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
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Definition_CreateResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As Definition_CreateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Definition_CreateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetBatchByOwnerRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetBatchByOwner", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As List_GetBatchByOwnerRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetBatchByOwnerRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class List_GetBatchByOwnerRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public StartIndex As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public EndIndex As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public SalesOwners As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal SalesOwners As String)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.StartIndex = StartIndex
            Me.EndIndex = EndIndex
            Me.SalesOwners = SalesOwners
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetBatchByOwnerResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetBatchByOwnerResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As List_GetBatchByOwnerResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetBatchByOwnerResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class List_GetBatchByOwnerResponseBody
        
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetBatchRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetBatch", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As List_GetBatchRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetBatchRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_GetBatchRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public StartIndex As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public EndIndex As Long
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.StartIndex = StartIndex
            Me.EndIndex = EndIndex
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetBatchResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetBatchResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_GetBatchResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetBatchResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_GetBatchResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_GetBatchResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_GetBatchResult As String)
            MyBase.New
            Me.List_GetBatchResult = List_GetBatchResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Get_ByOwnerRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_ByOwner", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_Get_ByOwnerRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_ByOwnerRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_Get_ByOwnerRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public SalesOwners As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String, ByVal SalesOwners As String)
            MyBase.New
            Me.ListName = ListName
            Me.SalesOwners = SalesOwners
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Get_ByOwnerResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_ByOwnerResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_Get_ByOwnerResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_ByOwnerResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_Get_ByOwnerResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_Get_ByOwnerResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_Get_ByOwnerResult As String)
            MyBase.New
            Me.List_Get_ByOwnerResult = List_Get_ByOwnerResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_GetRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_GetRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_GetResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_GetResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_GetResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_GetResult As String)
            MyBase.New
            Me.List_GetResult = List_GetResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_PutRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Put", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_PutRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_PutRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_PutRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ListString As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String, ByVal ListString As String)
            MyBase.New
            Me.ListName = ListName
            Me.ListString = ListString
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_PutResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_PutResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_PutResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_PutResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_PutResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_PutResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_PutResult As Integer)
            MyBase.New
            Me.List_PutResult = List_PutResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_ClearRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Clear", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_ClearRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ClearRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_ClearRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_ClearResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_ClearResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_ClearResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ClearResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class List_ClearResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_DeleteRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Delete", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_DeleteRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_DeleteRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_DeleteRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_DeleteResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_DeleteResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_DeleteResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_DeleteResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class List_DeleteResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_DeleteResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_DeleteResult As Boolean)
            MyBase.New
            Me.List_DeleteResult = List_DeleteResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Get_lidRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_lid", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As List_Get_lidRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_lidRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class List_Get_lidRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Get_lidResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_lidResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As List_Get_lidResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_lidResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class List_Get_lidResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_Get_lidResult As Long
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_Get_lidResult As Long)
            MyBase.New
            Me.List_Get_lidResult = List_Get_lidResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_LoginRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Login", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As List_LoginRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_LoginRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/")>  _
    Public Class List_LoginRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Password As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String, ByVal Password As String)
            MyBase.New
            Me.ListName = ListName
            Me.Password = Password
        End Sub
    End Class
End Namespace
