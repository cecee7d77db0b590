' Defines the request and response messages a client uses to call six remote operations: get a new
' record index, ping, post a registration, send a password, send an email, and sum a field. Each
' operation has a request class and a response class, and each holds one Body field. That Body is
' a data-contract class that carries the parameters or the result. Because every message class
' sets IsWrapped to false, the Body object is the only element in the message body, and its name
' comes from the MessageBodyMember Name. Data members are written in their Order sequence, so
' element names and order here must match what the service expects.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Namespace Dorsavio_Services

    ''' <summary>
    ''' Request message for the operation that returns a new record index for a named table. With
    ''' IsWrapped false there is no extra wrapper element around Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetNewRecordIndexRequest
        
        ''' <summary>
        ''' The Name here becomes the XML element name of the body. Renaming the field does not
        ''' change the wire format, but changing this Name or the namespace does.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetNewRecordIndex", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As GetNewRecordIndexRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor so a caller can build the message in one step from an already
        ''' filled body. The parameterless form leaves Body as Nothing.
        ''' </summary>
        Public Sub New(ByVal Body As GetNewRecordIndexRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetNewRecordIndexRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a TableName of Nothing is left out of the message entirely
        ''' rather than sent as an empty or nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public TableName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal TableName As String)
            MyBase.New
            Me.TableName = TableName
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetNewRecordIndexResponse
        
        ''' <summary>
        ''' The response element is expected under this Name. A reply whose body element is named
        ''' differently will not bind to Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetNewRecordIndexResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As GetNewRecordIndexResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetNewRecordIndexResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetNewRecordIndexResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue is not turned off here, so a result of 0 is still written. If the
        ''' element is missing on reading, the field stays at 0, so 0 cannot be told apart from an
        ''' absent value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetNewRecordIndexResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetNewRecordIndexResult As Integer)
            MyBase.New
            Me.GetNewRecordIndexResult = GetNewRecordIndexResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the ping operation, which takes no parameters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PingRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Ping", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As PingRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As PingRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the other body classes, this DataContract names no namespace, so its contract
    ''' namespace is derived from the CLR namespace. It has no data members, so the element is sent
    ''' empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class PingRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PingResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PingResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As PingResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As PingResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class PingResponseBody
        
        ''' <summary>
        ''' Ping returns a single string. A reply that omits the element leaves PingResult as
        ''' Nothing.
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
    
    ''' <summary>
    ''' Request message that posts a new registration made of six string fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PostNewRegistrationRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PostNewRegistration", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As PostNewRegistrationRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As PostNewRegistrationRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class PostNewRegistrationRequestBody
        
        ''' <summary>
        ''' Orders 0 through 5 fix the element sequence Name, Company, Email, Product, Version,
        ''' OtherEmail. Any field left as Nothing is omitted because EmitDefaultValue is false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Company As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Email As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Product As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Version As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public OtherEmail As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow the same order as the data member Order values, so swapping two string
        ''' arguments would silently send them under the wrong elements.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Product As String, ByVal Version As String, ByVal OtherEmail As String)
            MyBase.New
            Me.Name = Name
            Me.Company = Company
            Me.Email = Email
            Me.Product = Product
            Me.Version = Version
            Me.OtherEmail = OtherEmail
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PostNewRegistrationResponse
        
        ''' <summary>
        ''' The registration reply carries only an empty body element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PostNewRegistrationResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As PostNewRegistrationResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As PostNewRegistrationResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members, so the caller receives no result value beyond the operation completing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class PostNewRegistrationResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the operation that sends a password for a user within a named list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendPasswordRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendPassword", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As SendPasswordRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendPasswordRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendPasswordRequestBody
        
        ''' <summary>
        ''' The data member name is taken from the field name, so this element is spelled Listname.
        ''' That differs in case from ListName in SumRequestBody, and XML element names are case
        ''' sensitive.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Listname As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public UserName As String
        
        ''' <summary>
        ''' Integer member without EmitDefaultValue false, so a Language of 0 is always sent. The
        ''' meaning of each number is defined by the service, not here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Language As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Listname As String, ByVal UserName As String, ByVal Language As Integer)
            MyBase.New
            Me.Listname = Listname
            Me.UserName = UserName
            Me.Language = Language
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendPasswordResponse
        
        ''' <summary>
        ''' The send-password reply body has no content.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendPasswordResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As SendPasswordResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendPasswordResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty result body, so success is signalled only by the call returning without a fault.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendPasswordResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the send-email operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendEmailRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendEmail", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As SendEmailRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendEmailRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendEmailRequestBody
        
        ''' <summary>
        ''' Orders 0 to 3 give the sequence UserName, SendToAddress, Subject, MessageText. Strings
        ''' left as Nothing are dropped from the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UserName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public SendToAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Subject As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public MessageText As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order mirrors the data member Order values, so callers must pass the address
        ''' before the subject and text.
        ''' </summary>
        Public Sub New(ByVal UserName As String, ByVal SendToAddress As String, ByVal Subject As String, ByVal MessageText As String)
            MyBase.New
            Me.UserName = UserName
            Me.SendToAddress = SendToAddress
            Me.Subject = Subject
            Me.MessageText = MessageText
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendEmailResponse
        
        ''' <summary>
        ''' As with the other void operations, the reply is an empty body element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendEmailResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As SendEmailResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendEmailResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendEmailResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the sum operation, which totals one field over items of one type in a
    ''' named list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SumRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Sum", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As SumRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SumRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SumRequestBody
        
        ''' <summary>
        ''' Spelled ListName with a capital N, unlike Listname in SendPasswordRequestBody. Each
        ''' spelling must stay as the service's contract expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        ''' <summary>
        ''' ItemType is a 16-bit Short, while FieldIndex is a 32-bit Integer. Both are always
        ''' emitted, even when zero.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public ItemType As Short
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public FieldIndex As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments map in order to ListName, ItemType and FieldIndex, matching their data member
        ''' Order values 0, 1 and 2.
        ''' </summary>
        Public Sub New(ByVal ListName As String, ByVal ItemType As Short, ByVal FieldIndex As Integer)
            MyBase.New
            Me.ListName = ListName
            Me.ItemType = ItemType
            Me.FieldIndex = FieldIndex
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SumResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SumResponse", [Namespace]:="http://minonix.org/", Order:=0)>  _
        Public Body As SumResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SumResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://minonix.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SumResponseBody
        
        ''' <summary>
        ''' Decimal keeps the total in base ten, so monetary sums avoid binary floating-point
        ''' rounding. A missing element reads as 0.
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
