' Defines the SOAP message shapes a client uses to call list operations on a remote web service:
' create, fetch (whole, by owner or as a batch), put, clear, delete, back up, restore and remove
' backups, plus item put and item delete. Each operation has an outer request class and an outer
' response class, and each holds a single Body field whose element name and namespace come from
' its MessageBodyMember attribute. Because IsWrapped is false, that Body is written as the SOAP
' body element itself, with no extra wrapper around it. The Body types are data contracts whose
' public fields become child elements named exactly like the fields and written in Order sequence,
' so renaming a field or changing an Order changes the XML the service receives or returns. The
' classes share no state and need no call order; a caller fills one, passes it to the serializer
' and reads the matching response type back.
Namespace Cloud_WebServices
    
    ''' <summary>
    ''' Payload of the List_GetBatch request, serialized as a data contract under the service
    ''' namespace. It mixes one reference field with three value-type fields, and that mix affects
    ''' what reaches the wire when fields are left unset: ListName disappears from the XML when it
    ''' is Nothing, while the numeric fields are always present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_GetBatchRequestBody
        
        ''' <summary>
        ''' EmitDefaultValue False means a Nothing ListName produces no element at all rather than
        ''' an empty or nil one, so the service sees the field as absent. An empty string is not
        ''' Nothing and is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Without EmitDefaultValue False, this Integer is always emitted, so 0 is sent as an
        ''' explicit value and is never dropped. Order 1 places it directly after ListName.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        ''' <summary>
        ''' StartIndex and EndIndex are Long and are always written, even when both are 0. For
        ''' example, New("x", 0, 0, 0) still produces ItemType, StartIndex and EndIndex elements,
        ''' each with the value 0. Nothing here checks that StartIndex is not greater than EndIndex,
        ''' so any such rule is left to the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public StartIndex As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public EndIndex As Long
        
        ''' <summary>
        ''' Leaves ListName as Nothing and the three numbers as 0, so a body sent unchanged carries
        ''' only the three zero-valued numeric elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the four arguments into the fields of the same name with no validation. The
        ''' argument order matches the serialization Order 0 to 3.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.StartIndex = StartIndex
            Me.EndIndex = EndIndex
        End Sub
    End Class
    
    ''' <summary>
    ''' Response envelope for List_GetBatch; the serializer fills Body from the SOAP body element
    ''' named below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetBatchResponse
        
        ''' <summary>
        ''' The element name List_GetBatchResponse and the service namespace must match what the
        ''' service sends, otherwise Body cannot be matched and is not filled from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetBatchResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_GetBatchResponseBody
        
        ''' <summary>
        ''' Leaves Body as Nothing until it is assigned or filled from a received message.
        ''' </summary>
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_GetBatchResponseBody
        
        ''' <summary>
        ''' The batch result arrives as a single string, and this code does not parse it. Because
        ''' EmitDefaultValue is False, a Nothing result is left out when written; when the element
        ''' is absent on reading, the field stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_GetBatchResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given string directly as the result with no parsing or checks.
        ''' </summary>
        Public Sub New(ByVal List_GetBatchResult As String)
            MyBase.New
            Me.List_GetBatchResult = List_GetBatchResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for List_Get_ByOwner. Its Body is written as the body element
    ''' List_Get_ByOwner, the name the service uses to pick the operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Get_ByOwnerRequest
        
        ''' <summary>
        ''' The Name given here, and not the class name, sets the XML element name, so renaming the
        ''' class leaves the wire format unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_ByOwner", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Get_ByOwnerRequestBody
        
        ''' <summary>
        ''' Both fields are omitted from the XML when Nothing. A request built with the
        ''' parameterless constructor therefore sends an empty List_Get_ByOwner element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' SalesOwners is one plain string with no structure imposed here; any list format inside
        ''' it is agreed with the service, not enforced by this type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public SalesOwners As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns ListName then SalesOwners, matching Order 0 and 1.
        ''' </summary>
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
        
        ''' <summary>
        ''' The response element is the operation name with Response appended, the same pattern used
        ''' by every response envelope in this namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_ByOwnerResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Get_ByOwnerResponseBody
        
        ''' <summary>
        ''' The result is a single string left unparsed here. It reads as Nothing if the service
        ''' omits the element.
        ''' </summary>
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
    
    ''' <summary>
    ''' Request envelope for List_Get, the single-list fetch. It carries only a list name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_GetRequestBody
        
        ''' <summary>
        ''' The only field of the request; when it is Nothing, the body element is sent with no
        ''' children.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the single field; passing Nothing is accepted and leads to the omission described
        ''' above.
        ''' </summary>
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetResponse
        
        ''' <summary>
        ''' Must match the List_GetResponse element name and namespace returned by the service for
        ''' Body to be filled.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_GetResponseBody
        
        ''' <summary>
        ''' Whole-list result as one string. The same EmitDefaultValue rule applies: Nothing is not
        ''' written and is read back when the element is missing.
        ''' </summary>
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
    
    ''' <summary>
    ''' Request envelope for List_Put, which sends a list's content as a string under a list name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_PutRequest
        
        ''' <summary>
        ''' Body maps to the List_Put element in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Put", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_PutRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' ListString carries the list content as one opaque string; this type does not build or
        ''' check its format. It is dropped from the XML when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ListString As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments map in serialization order: ListName at Order 0, ListString at Order 1.
        ''' </summary>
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
        
        ''' <summary>
        ''' Response envelope for List_Put; its Body holds a numeric result rather than a string.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_PutResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_PutResponseBody
        
        ''' <summary>
        ''' This Integer has no EmitDefaultValue setting, so it is always written. On reading, a
        ''' missing element leaves it at 0, so a returned 0 and an absent value look the same to the
        ''' caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_PutResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the numeric result as given; the meaning of particular values is not defined by
        ''' this type.
        ''' </summary>
        Public Sub New(ByVal List_PutResult As Integer)
            MyBase.New
            Me.List_PutResult = List_PutResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for ItemsDelete_ByOwner, which takes the same two inputs as
    ''' List_Get_ByOwner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ItemsDelete_ByOwnerRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ItemsDelete_ByOwner", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As ItemsDelete_ByOwnerRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As ItemsDelete_ByOwnerRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class ItemsDelete_ByOwnerRequestBody
        
        ''' <summary>
        ''' Same field names and orders as List_Get_ByOwnerRequestBody, but a separate type, so the
        ''' two can change independently. Nothing values are omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public SalesOwners As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns ListName then SalesOwners with no checks.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal SalesOwners As String)
            MyBase.New
            Me.ListName = ListName
            Me.SalesOwners = SalesOwners
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ItemsDelete_ByOwnerResponse
        
        ''' <summary>
        ''' The service's reply body element is ItemsDelete_ByOwnerResponse; the response carries no
        ''' result data.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ItemsDelete_ByOwnerResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As ItemsDelete_ByOwnerResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As ItemsDelete_ByOwnerResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty data contract: the response element carries no children, so a successful call gives
    ''' the caller nothing to inspect. Its DataContract sets no namespace, unlike the bodies with
    ''' fields, but because it has no members nothing inside it is affected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class ItemsDelete_ByOwnerResponseBody
        
        ''' <summary>
        ''' The only constructor, since there is no field to set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for List_Clear; only the list name is sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_ClearRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Clear", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_ClearRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing, which leaves List_Clear with no children.
        ''' </summary>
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
        
        ''' <summary>
        ''' Response envelope whose Body type has no members, so the reply only shows that the call
        ''' returned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_ClearResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_ClearResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ClearResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' No members and no explicit namespace; the element named on List_ClearResponse.Body is all
    ''' that the reply contains.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class List_ClearResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for List_Delete, addressed by list name alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_DeleteRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Delete", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_DeleteRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing; an empty string is still sent as an element.
        ''' </summary>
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
        
        ''' <summary>
        ''' Reply element List_DeleteResponse; its body type carries no fields.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_DeleteResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_DeleteResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_DeleteResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty body, so the service returns no result value for a delete.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class List_DeleteResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for List_Backup_Delete, which names the list whose backup is targeted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Backup_DeleteRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Backup_Delete", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Backup_DeleteRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Backup_DeleteRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Backup_DeleteRequestBody
        
        ''' <summary>
        ''' Same single-field shape as the other list-name bodies; it is omitted when Nothing.
        ''' </summary>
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
    Public Class List_Backup_DeleteResponse
        
        ''' <summary>
        ''' Reply element List_Backup_DeleteResponse; no result is carried.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Backup_DeleteResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Backup_DeleteResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Backup_DeleteResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty data contract with no explicit namespace; the reply carries no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class List_Backup_DeleteResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for List_DeleteByLicenseKey, the only operation here keyed by a license key
    ''' instead of a list name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_DeleteByLicenseKeyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_DeleteByLicenseKey", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_DeleteByLicenseKeyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_DeleteByLicenseKeyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_DeleteByLicenseKeyRequestBody
        
        ''' <summary>
        ''' LicenseKey is sent as a plain string element and left out when Nothing. Its format is
        ''' not checked here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public LicenseKey As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the key directly with no validation.
        ''' </summary>
        Public Sub New(ByVal LicenseKey As String)
            MyBase.New
            Me.LicenseKey = LicenseKey
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_DeleteByLicenseKeyResponse
        
        ''' <summary>
        ''' Reply element List_DeleteByLicenseKeyResponse with an empty body type.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_DeleteByLicenseKeyResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_DeleteByLicenseKeyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_DeleteByLicenseKeyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' No members, so the caller receives no result value from this operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class List_DeleteByLicenseKeyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for List_Backup, naming the list to back up.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_BackupRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Backup", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_BackupRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_BackupRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_BackupRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing; it is the only input to the backup call.
        ''' </summary>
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
    Public Class List_BackupResponse
        
        ''' <summary>
        ''' Response envelope carrying a Boolean outcome in its body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_BackupResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_BackupResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_BackupResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_BackupResponseBody
        
        ''' <summary>
        ''' Boolean with no EmitDefaultValue setting, so both True and False are always written. A
        ''' missing element on reading leaves it False, so an absent result reads as a failed
        ''' result.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_BackupResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the outcome as given.
        ''' </summary>
        Public Sub New(ByVal List_BackupResult As Boolean)
            MyBase.New
            Me.List_BackupResult = List_BackupResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for List_Backup_Restore, naming the list whose backup is restored.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Backup_RestoreRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Backup_Restore", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Backup_RestoreRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Backup_RestoreRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Backup_RestoreRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing, leaving List_Backup_Restore with no children.
        ''' </summary>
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
    Public Class List_Backup_RestoreResponse
        
        ''' <summary>
        ''' Reply element List_Backup_RestoreResponse, which carries a Boolean outcome.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Backup_RestoreResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Backup_RestoreResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Backup_RestoreResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Backup_RestoreResponseBody
        
        ''' <summary>
        ''' Always written; a missing element reads as False, the same as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_Backup_RestoreResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_Backup_RestoreResult As Boolean)
            MyBase.New
            Me.List_Backup_RestoreResult = List_Backup_RestoreResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for List_Create, the operation with the most inputs in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_CreateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Create", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_CreateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_CreateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_CreateRequestBody
        
        ''' <summary>
        ''' All four string fields use EmitDefaultValue False, so any left as Nothing is simply
        ''' absent from the XML rather than sent empty. They appear in Order 0 to 3: ListName,
        ''' Password, LicenseKey, Email.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Password is sent as an ordinary string element, in the same way as the other fields.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Password As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public LicenseKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Email As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order matches the serialization order. Because all four parameters are
        ''' strings, swapping two arguments compiles without error but sends the values under the
        ''' wrong elements.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal Password As String, ByVal LicenseKey As String, ByVal Email As String)
            MyBase.New
            Me.ListName = ListName
            Me.Password = Password
            Me.LicenseKey = LicenseKey
            Me.Email = Email
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_CreateResponse
        
        ''' <summary>
        ''' Reply element List_CreateResponse, whose body holds a Boolean outcome.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_CreateResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_CreateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_CreateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_CreateResponseBody
        
        ''' <summary>
        ''' Always emitted; it reads as False when the service omits it, the same as an explicit
        ''' failure.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_CreateResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_CreateResult As Boolean)
            MyBase.New
            Me.List_CreateResult = List_CreateResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request envelope for Items_Put, which sends items for a named list as one string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_PutRequest
        
        ''' <summary>
        ''' Body maps to the Items_Put element in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_Put", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As Items_PutRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_PutRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_PutRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' ItemListString is one opaque string; any item format inside it is not built or checked
        ''' here. It is omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ItemListString As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns ListName then ItemListString, matching Order 0 and 1.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemListString As String)
            MyBase.New
            Me.ListName = ListName
            Me.ItemListString = ItemListString
        End Sub
    End Class
    
    ''' <summary>
    ''' Response envelope for Items_Put; its Body maps to the Items_PutResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_PutResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_PutResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As Items_PutResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body. Passing Nothing leaves the envelope with no body content.
        ''' </summary>
        Public Sub New(ByVal Body As Items_PutResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
End Namespace
