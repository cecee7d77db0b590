' Defines the SOAP messages a WCF client exchanges for the List_ and Items_ operations. Each
' operation has an outer message-contract class whose one Body field holds a data-contract class
' carrying the parameters or the result. Every message contract is unwrapped, so the Body field's
' element becomes the whole SOAP body: it is named after the operation for requests and adds a
' Response suffix for replies. Body classes are written by the data-contract serializer in their
' declared Order, all in one shared XML namespace, so names, order and types form the wire format
' the service must match. String members are left out of the XML when Nothing, while Integer, Long
' and Boolean members are always written.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Dorsavio_Services
    
    ''' <summary>
    ''' Reply message for List_Login. Because IsWrapped is false, no extra wrapper element surrounds
    ''' Body, so its List_LoginResponse element is the entire SOAP body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_LoginResponse
        
        ''' <summary>
        ''' Name and Namespace fix the element the serializer reads and writes. If either differs
        ''' from what the service sends, Body stays Nothing after deserialization.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_LoginResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_LoginResponseBody
        
        ''' <summary>
        ''' Body stays Nothing here, so reading Body.List_LoginResult right after this constructor
        ''' throws a NullReferenceException until a body is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference it is given, so changes made later to that body object are visible
        ''' through this message.
        ''' </summary>
        Public Sub New(ByVal Body As List_LoginResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the List_Login result as a single integer element in the shared namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_LoginResponseBody
        
        ''' <summary>
        ''' Default emission applies, so a result of 0 is written as an explicit element rather than
        ''' dropped. A reply without the element also leaves 0, and the two cases cannot be told
        ''' apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_LoginResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_LoginResult As Integer)
            MyBase.New
            Me.List_LoginResult = List_LoginResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for List_Get_Password. The SOAP body is exactly the one List_Get_Password
    ''' element built from Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_Get_PasswordRequest
        
        ''' <summary>
        ''' The element name must equal the operation's request element, because the unwrapped
        ''' contract gives the body no other name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_Password", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_Get_PasswordRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's body object by reference. Reusing one body object for several
        ''' requests shares its field values between them.
        ''' </summary>
        Public Sub New(ByVal Body As List_Get_PasswordRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the single parameter of List_Get_Password.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_Get_PasswordRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a Nothing ListName is omitted from the XML, so the service
        ''' receives no ListName element at all instead of an empty one.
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
    
    ''' <summary>
    ''' Reply message for List_Get_Password, unwrapped so List_Get_PasswordResponse is the sole body
    ''' element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_Get_PasswordResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_PasswordResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_Get_PasswordResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_PasswordResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the List_Get_Password result as text.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_Get_PasswordResponseBody
        
        ''' <summary>
        ''' If the reply lacks this element, the field remains Nothing after deserialization, so
        ''' callers should test for Nothing before using the string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_Get_PasswordResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_Get_PasswordResult As String)
            MyBase.New
            Me.List_Get_PasswordResult = List_Get_PasswordResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for List_Create, whose body element List_Create is built from the
    ''' three-field body below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_CreateRequest
        
        ''' <summary>
        ''' Order 0 on the message member only ranks it among body members, and there is just this
        ''' one.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Create", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_CreateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_CreateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for List_Create. Elements go out in Order 0, 1, 2 regardless of how the fields
    ''' are later rearranged in source.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_CreateRequestBody
        
        ''' <summary>
        ''' Sent first. Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Omitted when Nothing. For example, with ListName "a", Password Nothing and SiteID 5, the
        ''' body holds only ListName followed by SiteID.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Password As String
        
        ''' <summary>
        ''' An Integer with default emission, so a SiteID of 0 is still sent as an explicit element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public SiteID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the three arguments directly with no checks. Null strings pass through and
        ''' simply drop out of the serialized body.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal Password As String, ByVal SiteID As Integer)
            MyBase.New
            Me.ListName = ListName
            Me.Password = Password
            Me.SiteID = SiteID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for List_Create. The unwrapped body is the List_CreateResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_CreateResponse
        
        ''' <summary>
        ''' Must match the reply element name exactly, or Body is left Nothing when the reply is
        ''' read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_CreateResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_CreateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_CreateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the List_Create result as one integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_CreateResponseBody
        
        ''' <summary>
        ''' Always written. A missing element on receipt leaves 0, which is the same value as an
        ''' explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_CreateResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_CreateResult As Integer)
            MyBase.New
            Me.List_CreateResult = List_CreateResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for List_Exists, carrying a single list name inside the List_Exists element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_ExistsRequest
        
        ''' <summary>
        ''' The unwrapped request body consists of this one element and nothing else.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Exists", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_ExistsRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ExistsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the only parameter of List_Exists.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_ExistsRequestBody
        
        ''' <summary>
        ''' A Nothing ListName produces an empty List_Exists element with no children.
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
    
    ''' <summary>
    ''' Reply message for List_Exists, whose body element is List_ExistsResponse.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_ExistsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_ExistsResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_ExistsResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ExistsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the List_Exists answer as a Boolean.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_ExistsResponseBody
        
        ''' <summary>
        ''' Written even when False. If the element is missing from a reply, the field keeps its
        ''' default False, which reads the same as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_ExistsResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_ExistsResult As Boolean)
            MyBase.New
            Me.List_ExistsResult = List_ExistsResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for List_Change, carrying old name, new name and an optional password.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_ChangeRequest
        
        ''' <summary>
        ''' Binds the List_Change element to Body. Renaming it here breaks matching with the
        ''' service's request element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Change", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_ChangeRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ChangeRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for List_Change, serialized in the order OldListName, NewListName,
    ''' OptionalNewPassword.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_ChangeRequestBody
        
        ''' <summary>
        ''' Sent first when set. Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public OldListName As String
        
        ''' <summary>
        ''' Omitted when Nothing, so setting only OldListName sends a body with one child element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public NewListName As String
        
        ''' <summary>
        ''' Leaving this Nothing removes the element from the XML, which is how the optional value
        ''' is left out of the request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public OptionalNewPassword As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes all three values positionally. Passing Nothing for the third argument yields a
        ''' request without an OptionalNewPassword element.
        ''' </summary>
        Public Sub New(ByVal OldListName As String, ByVal NewListName As String, ByVal OptionalNewPassword As String)
            MyBase.New
            Me.OldListName = OldListName
            Me.NewListName = NewListName
            Me.OptionalNewPassword = OptionalNewPassword
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for List_Change, unwrapped to the List_ChangeResponse element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_ChangeResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_ChangeResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_ChangeResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ChangeResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the List_Change outcome as a Boolean.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_ChangeResponseBody
        
        ''' <summary>
        ''' Always emitted. An absent element deserializes to False, like an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_ChangeResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_ChangeResult As Boolean)
            MyBase.New
            Me.List_ChangeResult = List_ChangeResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for List_GetDateCreated, keyed by list name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_GetDateCreatedRequest
        
        ''' <summary>
        ''' This element alone forms the request body, since the contract adds no wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetDateCreated", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_GetDateCreatedRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetDateCreatedRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the single ListName parameter of List_GetDateCreated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class List_GetDateCreatedRequestBody
        
        ''' <summary>
        ''' Dropped from the XML when Nothing.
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
    
    ''' <summary>
    ''' Reply message for List_GetDateCreated, whose body element is List_GetDateCreatedResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetDateCreatedResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetDateCreatedResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As List_GetDateCreatedResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetDateCreatedResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Returns the List_GetDateCreated result as text rather than a date type.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_GetDateCreatedResponseBody
        
        ''' <summary>
        ''' A String, so any conversion to a date value falls to the caller, and Nothing results
        ''' when the reply omits the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_GetDateCreatedResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_GetDateCreatedResult As String)
            MyBase.New
            Me.List_GetDateCreatedResult = List_GetDateCreatedResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for ItemsDelete_ByOwner, carrying a list name and an owner string.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ItemsDelete_ByOwnerRequest
        
        ''' <summary>
        ''' Element name ItemsDelete_ByOwner is the request body's only element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ItemsDelete_ByOwner", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As ItemsDelete_ByOwnerRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As ItemsDelete_ByOwnerRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for ItemsDelete_ByOwner in the order ListName, Owner.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class ItemsDelete_ByOwnerRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Omitted when Nothing. If both fields are Nothing, the request body element is sent
        ''' empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Owner As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies both arguments straight into the fields, with the same order as the wire
        ''' elements.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal Owner As String)
            MyBase.New
            Me.ListName = ListName
            Me.Owner = Owner
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for ItemsDelete_ByOwner, unwrapped to the ItemsDelete_ByOwnerResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ItemsDelete_ByOwnerResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ItemsDelete_ByOwnerResponse", Namespace:="http://minonix.org/", Order:=0)>  _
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
    ''' Carries the ItemsDelete_ByOwner result as an Integer.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class ItemsDelete_ByOwnerResponseBody
        
        ''' <summary>
        ''' Always emitted. A missing element leaves 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public ItemsDelete_ByOwnerResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ItemsDelete_ByOwnerResult As Integer)
            MyBase.New
            Me.ItemsDelete_ByOwnerResult = ItemsDelete_ByOwnerResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Items_Delete, sending a list name and a GuidList string.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Items_DeleteRequest
        
        ''' <summary>
        ''' Binds the Items_Delete request element to Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_Delete", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_DeleteRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_DeleteRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for Items_Delete. GuidList is one string, so any list structure inside it is
    ''' built by the caller and not checked here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_DeleteRequestBody
        
        ''' <summary>
        ''' Serialized first and omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Serialized second and omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public GuidList As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both strings as given, with no parsing or validation of GuidList.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal GuidList As String)
            MyBase.New
            Me.ListName = ListName
            Me.GuidList = GuidList
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for Items_Delete, unwrapped to the Items_DeleteResponse element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Items_DeleteResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_DeleteResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_DeleteResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_DeleteResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the Items_Delete result as a 64-bit value, unlike the Integer results of the other
    ''' operations.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_DeleteResponseBody
        
        ''' <summary>
        ''' Typed Long to match the service's element type. Narrowing it to Integer would overflow
        ''' on replies above 2147483647.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Items_DeleteResult As Long
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Items_DeleteResult As Long)
            MyBase.New
            Me.Items_DeleteResult = Items_DeleteResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Items_Put, sending a list name and an ItemListString.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Items_PutRequest
        
        ''' <summary>
        ''' The unwrapped body is this single Items_Put element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_Put", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_PutRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_PutRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for Items_Put. The items travel as one opaque string whose internal format is not
    ''' enforced by this class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_PutRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Omitted when Nothing, so a Nothing item string sends only ListName.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ItemListString As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns both fields directly in wire order.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemListString As String)
            MyBase.New
            Me.ListName = ListName
            Me.ItemListString = ItemListString
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for Items_Put, unwrapped to the Items_PutResponse element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Items_PutResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_PutResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_PutResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_PutResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the Items_Put result as an Integer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_PutResponseBody
        
        ''' <summary>
        ''' Always written. 0 may mean either an explicit 0 or a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Items_PutResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Items_PutResult As Integer)
            MyBase.New
            Me.Items_PutResult = Items_PutResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Items_CountByOwners, carrying a list name, an item type and a
    ''' SalesOwners string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_CountByOwnersRequest
        
        ''' <summary>
        ''' Binds the Items_CountByOwners element to Body as the whole request body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_CountByOwners", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_CountByOwnersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_CountByOwnersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for Items_CountByOwners, serialized as ListName, ItemType, SalesOwners.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Items_CountByOwnersRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Integer, always emitted, so ItemType 0 is sent explicitly. For example, ListName
        ''' Nothing, ItemType 0 and SalesOwners "x" send ItemType then SalesOwners.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        ''' <summary>
        ''' Omitted when Nothing. Any list format inside the string is the caller's responsibility.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SalesOwners As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies all three arguments into the fields without checks.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer, ByVal SalesOwners As String)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.SalesOwners = SalesOwners
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for Items_CountByOwners, unwrapped to Items_CountByOwnersResponse.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Items_CountByOwnersResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_CountByOwnersResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_CountByOwnersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_CountByOwnersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the Items_CountByOwners result as an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Items_CountByOwnersResponseBody
        
        ''' <summary>
        ''' Always emitted. An absent element deserializes to 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Items_CountByOwnersResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Items_CountByOwnersResult As Integer)
            MyBase.New
            Me.Items_CountByOwnersResult = Items_CountByOwnersResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Items_Count, keyed by list name and item type.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_CountRequest
        
        ''' <summary>
        ''' The Items_Count element alone makes up the request body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_Count", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_CountRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_CountRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for Items_Count in the order ListName, ItemType.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_CountRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Always sent, including 0, because default emission applies to this Integer.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both values as given.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for Items_Count, unwrapped to the Items_CountResponse element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_CountResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_CountResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_CountResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_CountResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the Items_Count result as an Integer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_CountResponseBody
        
        ''' <summary>
        ''' Always emitted. A reply missing it leaves 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Items_CountResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Items_CountResult As Integer)
            MyBase.New
            Me.Items_CountResult = Items_CountResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Items_Get, carrying one string of item identifiers.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Items_GetRequest
        
        ''' <summary>
        ''' Binds the Items_Get request element to Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_Get", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_GetRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_GetRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the single string parameter of Items_Get. The delimiter implied by the field name is
    ''' not enforced here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_GetRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing, leaving an empty Items_Get element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CommaDelimitedItemIDList As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the string unchanged, with no splitting or trimming.
        ''' </summary>
        Public Sub New(ByVal CommaDelimitedItemIDList As String)
            MyBase.New
            Me.CommaDelimitedItemIDList = CommaDelimitedItemIDList
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for Items_Get, unwrapped to the Items_GetResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_GetResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_GetResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_GetResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_GetResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Returns the Items_Get result as a single string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class Items_GetResponseBody
        
        ''' <summary>
        ''' Nothing after deserialization when the reply omits the element, so check before parsing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Items_GetResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the result string directly.
        ''' </summary>
        Public Sub New(ByVal Items_GetResult As String)
            MyBase.New
            Me.Items_GetResult = Items_GetResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for Items_View, carrying a list name, item type, sort index and an item
    ''' range.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_ViewRequest
        
        ''' <summary>
        ''' The Items_View element is the only content of the request body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_View", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_ViewRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Items_ViewRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for Items_View. Four Integer members are always written, so only ListName can be
    ''' absent from the XML.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_ViewRequestBody
        
        ''' <summary>
        ''' Order 0. Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Order 1. Sent even when 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        ''' <summary>
        ''' Order 2. An index of 0 is sent explicitly rather than skipped.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public SortFieldIndex As Integer
        
        ''' <summary>
        ''' Order 3. Together with EndItem it bounds the request, and neither value is range-checked
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public StartItem As Integer
        
        ''' <summary>
        ''' Order 4. For example, StartItem 1 and EndItem 20 go out as two consecutive elements
        ''' after SortFieldIndex.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public EndItem As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes the five values positionally, in the same sequence as their Order attributes, and
        ''' assigns them without validation.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.SortFieldIndex = SortFieldIndex
            Me.StartItem = StartItem
            Me.EndItem = EndItem
        End Sub
    End Class
    
End Namespace
