' Defines the request and response messages for six remote operations: Items_CountByOwners,
' Items_Count, Items_Get, Items_View, Item_RowNumber and Sum. Each operation has an outer
' message-contract class that holds one Body field, and an inner data-contract class that carries
' the parameters or the result. A caller fills the body, wraps it in the request, and reads the
' result from the response's Body. No logic runs here; WCF serialization maps the fields to XML
' elements using the declared namespace and order. Option Strict Off lets callers pass values that
' VB narrows implicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Cloud_WebServices
    
    ''' <summary>
    ''' Because IsWrapped is false, WCF adds no wrapper element of its own. The single Body member
    ''' becomes the message body, and its element name "Items_CountByOwners" is what the service
    ''' sees as the operation element, so that name must stay in step with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_CountByOwnersRequest
        
        ''' <summary>
        ''' The Namespace here must match the namespace on the body's DataContract. If either one
        ''' changes on its own, the parameter elements no longer line up with what the service
        ''' expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_CountByOwners", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Items_CountByOwnersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' This constructor only stores the reference. The parameterless constructor leaves Body as
        ''' Nothing, so a caller using it must assign Body before sending.
        ''' </summary>
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Items_CountByOwnersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The members are serialized in ascending Order, 0 to 2, inside the Items_CountByOwners
    ''' element. Reordering or renumbering them changes the XML sequence on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_CountByOwnersRequestBody
        
        ''' <summary>
        ''' EmitDefaultValue false means that a Nothing ListName produces no element at all, rather
        ''' than an empty or nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' This member has no EmitDefaultValue setting, so ItemType is always written, even when it
        ''' is 0. In this request it is an Integer, whereas the Item_RowNumber and Sum requests use
        ''' Short.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        ''' <summary>
        ''' All owners travel in one string. This class neither splits nor checks the value, and
        ''' when it is Nothing the element is omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SalesOwners As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameters follow the serialization order. For example, New("Leads", 1, "A,B")
        ''' produces ListName, then ItemType=1, then SalesOwners in that sequence.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer, ByVal SalesOwners As String)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.SalesOwners = SalesOwners
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the unwrapped response envelope. Its Body element name,
    ''' "Items_CountByOwnersResponse", must match the element the service returns, or Body stays
    ''' Nothing after the reply is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_CountByOwnersResponse
        
        ''' <summary>
        ''' Read the count through Body.Items_CountByOwnersResult, after checking that Body is not
        ''' Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_CountByOwnersResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Items_CountByOwnersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Items_CountByOwnersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' This class holds only the integer result of Items_CountByOwners.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_CountByOwnersResponseBody
        
        ''' <summary>
        ''' The result has no EmitDefaultValue flag, so a count of 0 is still written as an explicit
        ''' element. If the element is absent, the field stays at its default value of 0.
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
    ''' This is the unwrapped envelope for Items_Count. It has the same shape as the by-owners
    ''' request, but the body has no owners field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_CountRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_Count", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Items_CountRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Items_CountRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The body carries ListName at Order 0 and ItemType at Order 1. These are the same two leading
    ''' members as the by-owners body, but without SalesOwners.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_CountRequestBody
        
        ''' <summary>
        ''' When ListName is Nothing it is omitted from the XML. This class does no validation of
        ''' the list name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments map positionally: ListName is first and ItemType is second, matching the
        ''' Order values.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Integer)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the response envelope for Items_Count. Body is Nothing until it is set or
    ''' deserialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_CountResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_CountResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Items_CountResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Items_CountResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' This class holds the integer count that Items_Count returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_CountResponseBody
        
        ''' <summary>
        ''' The count is always emitted, and a value of 0 is a real element on the wire.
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
    ''' This is the unwrapped envelope for Items_Get. Its single body element is named "Items_Get".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_GetRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_Get", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Items_GetRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Items_GetRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The body has exactly one member, the ID list, serialized as a single string element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_GetRequestBody
        
        ''' <summary>
        ''' The whole ID list is one String. No parsing happens in this type, and when the value is
        ''' Nothing the element is dropped entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CommaDelimitedItemIDList As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal CommaDelimitedItemIDList As String)
            MyBase.New
            Me.CommaDelimitedItemIDList = CommaDelimitedItemIDList
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the response envelope for Items_Get. Read Body.Items_GetResult after a call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_GetResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_GetResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Items_GetResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Items_GetResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' This class holds the result of Items_Get as a single string. Nothing in these classes
    ''' defines the string's internal format.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_GetResponseBody
        
        ''' <summary>
        ''' Because EmitDefaultValue is false, a Nothing result is not written. On reading, a
        ''' missing element leaves the field as Nothing, so callers should check for Nothing before
        ''' using it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Items_GetResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Items_GetResult As String)
            MyBase.New
            Me.Items_GetResult = Items_GetResult
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the unwrapped envelope for Items_View. Its body element is named "Items_View".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_ViewRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_View", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Items_ViewRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Items_ViewRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The body carries five members in Order 0 to 4: list, type, sort field, and a start and end
    ''' item. Only ListName can be omitted; the four integers are always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_ViewRequestBody
        
        ''' <summary>
        ''' A Nothing ListName is omitted, while the integer members that follow are still sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Integer
        
        ''' <summary>
        ''' The sort field is sent as a plain index with no range check here, so 0 is sent as an
        ''' explicit element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public SortFieldIndex As Integer
        
        ''' <summary>
        ''' StartItem and EndItem are written as given. This class does not require StartItem to be
        ''' less than or equal to EndItem, and it does not reject negative values.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public StartItem As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public EndItem As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments map one-to-one onto Order 0 to 4. For example, New("Parts", 2, 0, 1, 50)
        ''' serializes ListName="Parts", ItemType=2, SortFieldIndex=0, StartItem=1, EndItem=50, in
        ''' that order.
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
    
    ''' <summary>
    ''' This is the response envelope for Items_View. Its Body element is named
    ''' "Items_ViewResponse".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_ViewResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_ViewResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Items_ViewResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Items_ViewResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' This class holds the result of Items_View as one string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Items_ViewResponseBody
        
        ''' <summary>
        ''' A Nothing result is omitted on write. A missing element leaves the field as Nothing on
        ''' read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Items_ViewResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Items_ViewResult As String)
            MyBase.New
            Me.Items_ViewResult = Items_ViewResult
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the unwrapped envelope for Item_RowNumber. Its body element is named
    ''' "Item_RowNumber".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Item_RowNumberRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Item_RowNumber", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Item_RowNumberRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Item_RowNumberRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The members are ListName, ItemType, SortFieldIndex and ItemID at Order 0 to 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Item_RowNumberRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' Here ItemType is a Short, unlike the Integer used in the Count and View bodies. With
        ''' Option Strict Off, an Integer argument narrows implicitly, and a value outside -32768 to
        ''' 32767 throws an OverflowException under VB's default overflow checking.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Short
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public SortFieldIndex As Integer
        
        ''' <summary>
        ''' ItemID is a String, not a number. When it is Nothing, its element is left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ItemID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String, ByVal ItemType As Short, ByVal SortFieldIndex As Integer, ByVal ItemID As String)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.SortFieldIndex = SortFieldIndex
            Me.ItemID = ItemID
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the response envelope for Item_RowNumber.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Item_RowNumberResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Item_RowNumberResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.Item_RowNumberResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.Item_RowNumberResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' This class holds the row number as a 64-bit Long, which is wider than the Integer counts
    ''' returned by the other operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Item_RowNumberResponseBody
        
        ''' <summary>
        ''' The Long result is always emitted. A missing element deserializes as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Item_RowNumberResult As Long
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Item_RowNumberResult As Long)
            MyBase.New
            Me.Item_RowNumberResult = Item_RowNumberResult
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the unwrapped envelope for Sum. Its body element is named "Sum".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SumRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Sum", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.SumRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.SumRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The body carries the list name, the item type and the index of the field to total, at Order
    ''' 0 to 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class SumRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' As in Item_RowNumber, ItemType is a Short, so implicit narrowing from Integer applies,
        ''' with the same overflow behavior.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Short
        
        ''' <summary>
        ''' FieldIndex is always sent, including 0, and this class does not check its range.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public FieldIndex As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String, ByVal ItemType As Short, ByVal FieldIndex As Integer)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.FieldIndex = FieldIndex
        End Sub
    End Class
    
    ''' <summary>
    ''' This is the response envelope for Sum. Its Body element is named "SumResponse".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SumResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SumResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SalesOfficeAdministrator.Cloud_WebServices.SumResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SalesOfficeAdministrator.Cloud_WebServices.SumResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' This class holds the total as a Decimal, so callers receive a fixed-point value rather than
    ''' a floating-point one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class SumResponseBody
        
        ''' <summary>
        ''' The Decimal result is always written. If the element is absent, the field stays at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SumResult As Decimal
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SumResult As Decimal)
            MyBase.New
            Me.SumResult = SumResult
        End Sub
    End Class
    
End Namespace
