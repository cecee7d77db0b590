' Defines the request and reply messages of the RegisterPocket service operation. A
' RegisterPocketRequestBody of seven strings is wrapped in RegisterPocketRequest. The reply
' arrives as RegisterPocketResponse, with a RegisterPocketResponseBody holding one string. Both
' envelopes are unwrapped, so each Body is the only SOAP body element, named RegisterPocket or
' RegisterPocketResponse, and body field order on the wire follows the Order values.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterPocketRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterPocket", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As RegisterPocketRequestBody
        
        ''' <summary>
        ''' The parameterless constructor leaves Body as Nothing; set it before the message is used.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegisterPocketRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class RegisterPocketRequestBody
        
        ''' <summary>
        ''' Fields go out by Order from 0 to 6: Name, Company, Email, Source, DownloadSite, Version,
        ''' Comments. Unlike the other registration bodies, this one has Source, DownloadSite and
        ''' Comments but no product field. Every field is omitted when Nothing because
        ''' EmitDefaultValue is false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Company As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Email As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Source As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public DownloadSite As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Version As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Comments As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the seven arguments unchecked, in Order sequence. Passing Nothing for Comments,
        ''' for example, drops that element, while an empty string sends it empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Source As String, ByVal DownloadSite As String, ByVal Version As String, ByVal Comments As String)
            MyBase.New
            Me.Name = Name
            Me.Company = Company
            Me.Email = Email
            Me.Source = Source
            Me.DownloadSite = DownloadSite
            Me.Version = Version
            Me.Comments = Comments
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterPocketResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterPocketResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As RegisterPocketResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegisterPocketResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class RegisterPocketResponseBody
        
        ''' <summary>
        ''' String reply; it stays Nothing when the response carries no RegisterPocketResult
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public RegisterPocketResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal RegisterPocketResult As String)
            MyBase.New
            Me.RegisterPocketResult = RegisterPocketResult
        End Sub
    End Class
End Namespace
