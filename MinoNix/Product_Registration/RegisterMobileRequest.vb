' Defines the request and reply messages of the RegisterMobile service operation.
' RegisterMobileRequest wraps a RegisterMobileRequestBody of five strings, and
' RegisterMobileResponse wraps a RegisterMobileResponseBody with one string result. As unwrapped
' message contracts, each Body is written directly as the SOAP body element RegisterMobile or
' RegisterMobileResponse.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterMobileRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterMobile", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As RegisterMobileRequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing; assign it before the message is used.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegisterMobileRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class RegisterMobileRequestBody
        
        ''' <summary>
        ''' Fields go out by Order from 0 to 4: Name, Company, Email, ProductName, Version. These
        ''' match LicenseMobileRequestBody up to Version, but there is no LicenseKey. Any of the
        ''' five left as Nothing is omitted because EmitDefaultValue is false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Company As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Email As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ProductName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Version As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the five arguments unchecked, in Order sequence. An empty string is sent as an
        ''' empty element; Nothing is not sent at all.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String)
            MyBase.New
            Me.Name = Name
            Me.Company = Company
            Me.Email = Email
            Me.ProductName = ProductName
            Me.Version = Version
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterMobileResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterMobileResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As RegisterMobileResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegisterMobileResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class RegisterMobileResponseBody
        
        ''' <summary>
        ''' The reply string; it stays Nothing if the response has no RegisterMobileResult element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public RegisterMobileResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal RegisterMobileResult As String)
            MyBase.New
            Me.RegisterMobileResult = RegisterMobileResult
        End Sub
    End Class
End Namespace
