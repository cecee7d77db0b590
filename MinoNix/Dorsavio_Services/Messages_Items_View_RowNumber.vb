' Defines the SOAP message shapes for three service operations in the minonix.org namespace: the
' reply of the item view call, the request and reply of the owner-filtered view, and the request
' and reply of the row-number lookup. Each message class is an unwrapped message contract that
' holds one Body field. That field's MessageBodyMember name becomes the element placed directly in
' the SOAP body. The Body class behind it is a data contract whose members serialize as child
' elements in their Order. A client builds a request body, wraps it in its request message, and
' reads the result field from the body of the matching response.
Namespace Dorsavio_Services

    ''' <summary>
    ''' Because IsWrapped is false, no extra element is written around the body, so the element
    ''' named on the Body field below sits at the top level of the SOAP body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_ViewResponse

        ''' <summary>
        ''' The element name given here, not the field name, decides which incoming body element
        ''' binds to Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_ViewResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_ViewResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The body object is stored by reference, so changes made to it after construction still
        ''' show up in the message.
        ''' </summary>
        Public Sub New(ByVal Body As Items_ViewResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Data contract in the minonix.org namespace. If the namespace changes, the service's XML no
    ''' longer binds to these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class Items_ViewResponseBody

        ''' <summary>
        ''' With EmitDefaultValue false, a Nothing result writes no element, and a reply without the
        ''' element leaves the field as Nothing, so check for Nothing before using the text.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_View_ByOwnerRequest

        ''' <summary>
        ''' The request element is named after the operation, Items_View_ByOwner, and sits directly
        ''' under the SOAP body because the contract is unwrapped.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_View_ByOwner", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_View_ByOwnerRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Items_View_ByOwnerRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class Items_View_ByOwnerRequestBody

        ''' <summary>
        ''' Both string filters are left out of the XML when Nothing, while the four integers below
        ''' carry no such setting and are always written, so an unset integer goes out as 0 rather
        ''' than being omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Owner As String

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public ItemType As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public SortFieldIndex As Integer

        ''' <summary>
        ''' Order values 0 to 5 fix the element sequence ListName, Owner, ItemType, SortFieldIndex,
        ''' StartItem, EndItem, and changing any Order value changes the XML order the service
        ''' receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public StartItem As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public EndItem As Integer

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Arguments follow the same sequence as their Order values; for example, New(list, owner,
        ''' 1, 0, 1, 20) sends ItemType 1, SortFieldIndex 0, StartItem 1 and EndItem 20.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal Owner As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer)
            MyBase.New
            Me.ListName = ListName
            Me.Owner = Owner
            Me.ItemType = ItemType
            Me.SortFieldIndex = SortFieldIndex
            Me.StartItem = StartItem
            Me.EndItem = EndItem
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Items_View_ByOwnerResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Items_View_ByOwnerResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As Items_View_ByOwnerResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Items_View_ByOwnerResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class Items_View_ByOwnerResponseBody

        ''' <summary>
        ''' As with the plain view reply, a Nothing result is omitted on write and a missing element
        ''' reads back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Items_View_ByOwnerResult As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Items_View_ByOwnerResult As String)
            MyBase.New
            Me.Items_View_ByOwnerResult = Items_View_ByOwnerResult
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class xItem_RowNumberRequest

        ''' <summary>
        ''' The request element is named xItem_RowNumber, and its reply comes back in the
        ''' xItem_RowNumberResponse message below.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="xItem_RowNumber", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As xItem_RowNumberRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As xItem_RowNumberRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class xItem_RowNumberRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String

        ''' <summary>
        ''' Unlike the owner-filtered request, ItemType here is Short, so a value taken from that
        ''' Integer field must lie within -32768 to 32767, or converting it with CShort throws an
        ''' OverflowException.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Short

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public SortFieldIndex As Integer

        ''' <summary>
        ''' ItemID is the last element and, like ListName, is left out of the XML when it is
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ItemID As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The argument order here is ListName, ItemType, SortFieldIndex, ItemID, which has no
        ''' Owner or paging values, so an argument list for the owner-filtered request cannot be
        ''' reused.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Short, ByVal SortFieldIndex As Integer, ByVal ItemID As String)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.SortFieldIndex = SortFieldIndex
            Me.ItemID = ItemID
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class xItem_RowNumberResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="xItem_RowNumberResponse", Namespace:="http://minonix.org/", Order:=0)>  _
        Public Body As xItem_RowNumberResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As xItem_RowNumberResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://minonix.org/")>  _
    Public Class xItem_RowNumberResponseBody

        ''' <summary>
        ''' The result is a Long with the default EmitDefaultValue, so a zero is written explicitly;
        ''' if the element is missing on read, the field keeps 0, which cannot be told apart from a
        ''' returned 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public xItem_RowNumberResult As Long

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal xItem_RowNumberResult As Long)
            MyBase.New
            Me.xItem_RowNumberResult = xItem_RowNumberResult
        End Sub
    End Class

End Namespace
