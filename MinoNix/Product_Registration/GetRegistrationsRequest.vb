' Defines the request and reply messages of the GetRegistrations service operation. A caller fills
' a GetRegistrationsRequestBody, wraps it in GetRegistrationsRequest and sends it. WCF writes the
' body as the only element of the SOAP body. The reply comes back as GetRegistrationsResponse,
' whose Body holds one string result. Field order in the XML follows the Order values, not the
' order in which the fields are declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    ''' <summary>
    ''' With IsWrapped false, no element named after this class is added. The Body element, named
    ''' GetRegistrations in the service namespace, sits directly in the SOAP body, so changing its
    ''' Name or Namespace changes what the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetRegistrationsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRegistrations", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As GetRegistrationsRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetRegistrationsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class GetRegistrationsRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Password As String
        
        ''' <summary>
        ''' Startdate is a Date value type without EmitDefaultValue:=false, so it is always written,
        ''' even at its default value. The string fields, by contrast, are left out whenever they
        ''' are Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Startdate As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public EndDate As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the arguments unchecked, in wire Order (Password 0, Startdate 1, EndDate 2).
        ''' Passing Nothing for EndDate omits that element, but an empty string still sends an empty
        ''' one.
        ''' </summary>
        Public Sub New(ByVal Password As String, ByVal Startdate As Date, ByVal EndDate As String)
            MyBase.New
            Me.Password = Password
            Me.Startdate = Startdate
            Me.EndDate = EndDate
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetRegistrationsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRegistrationsResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As GetRegistrationsResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetRegistrationsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class GetRegistrationsResponseBody
        
        ''' <summary>
        ''' The reply is a single string; if the service omits the element, this field stays
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetRegistrationsResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetRegistrationsResult As String)
            MyBase.New
            Me.GetRegistrationsResult = GetRegistrationsResult
        End Sub
    End Class
End Namespace
