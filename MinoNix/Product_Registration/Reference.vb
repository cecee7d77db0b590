' Defines the message classes for three operations, Register_Version, Send_Message and Ping, each
' with a request message, a response message and their body classes. Every message class is
' unwrapped, so its single Body member becomes the one element inside the SOAP body. That element
' is named after the operation for requests and carries a Response suffix for replies, which gives
' the same layout a wrapped call would produce. The body classes hold the actual fields as
' data-contract members. A caller fills a request's Body, sends it, and reads the result field
' from the reply's Body.
Namespace Product_Registration

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Register_VersionRequest

        ''' <summary>
        ''' Because IsWrapped is false, no extra wrapper is added, and this member's Name is the
        ''' element the service matches. Changing Name or its namespace stops requests from reaching
        ''' the operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Register_Version", [Namespace]:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As Register_VersionRequestBody

        ''' <summary>
        ''' Leaves Body as Nothing until the caller sets it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Lets a request and its body be built in one expression.
        ''' </summary>
        Public Sub New(ByVal Body As Register_VersionRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class Register_VersionRequestBody

        ''' <summary>
        ''' This body has no members, so the request element goes out empty. Since nothing is inside
        ''' it, the unset contract namespace has no effect on the content.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Register_VersionResponse

        ''' <summary>
        ''' Names the reply element Register_VersionResponse, which must match what the service
        ''' writes for the body to be read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Register_VersionResponse", [Namespace]:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As Register_VersionResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Register_VersionResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class Register_VersionResponseBody

        ''' <summary>
        ''' Because EmitDefaultValue is false, the element is left out when the string is Nothing.
        ''' An absent element on receipt likewise leaves the field Nothing, so callers should test
        ''' for Nothing before use.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Register_VersionResult As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Fills the result in one step.
        ''' </summary>
        Public Sub New(ByVal Register_VersionResult As String)
            MyBase.New
            Me.Register_VersionResult = Register_VersionResult
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Send_MessageRequest

        ''' <summary>
        ''' The Send_Message element carries both text fields of this request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Send_Message", [Namespace]:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As Send_MessageRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Send_MessageRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class Send_MessageRequestBody

        ''' <summary>
        ''' The Order values put Subject before TextBody in the XML. The data contract serializer
        ''' reads members in that order, so swapping the numbers changes what the other side reads.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Subject As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public TextBody As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Subject As String, ByVal TextBody As String)
            MyBase.New
            Me.Subject = Subject
            Me.TextBody = TextBody
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Send_MessageResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Send_MessageResponse", [Namespace]:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As Send_MessageResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Send_MessageResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class Send_MessageResponseBody

        ''' <summary>
        ''' This reply body has no fields, so success carries no data and failures reach the caller
        ''' only as faults.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PingRequest

        ''' <summary>
        ''' This PingRequest is a separate type from the one in Dorsavio_Services. With both
        ''' namespaces imported, the bare name is ambiguous and has to be qualified.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Ping", [Namespace]:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As PingRequestBody

        ''' <summary>
        ''' Leaves Body as Nothing until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As PingRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class PingRequestBody

        ''' <summary>
        ''' Empty, like the other empty bodies, so the Ping request carries no data.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PingResponse

        ''' <summary>
        ''' The reply element is PingResponse, in the same namespace as the request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PingResponse", [Namespace]:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As PingResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As PingResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class PingResponseBody

        ''' <summary>
        ''' Holds the ping reply text, and is left out of the XML when Nothing because
        ''' EmitDefaultValue is false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public PingResult As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal PingResult As String)
            MyBase.New
            Me.PingResult = PingResult
        End Sub
    End Class

End Namespace
