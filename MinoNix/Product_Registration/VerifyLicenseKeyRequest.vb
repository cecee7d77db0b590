' Defines the request and reply messages of the VerifyLicenseKey service operation. A single
' license key string goes out inside VerifyLicenseKeyRequest, and a Boolean comes back inside
' VerifyLicenseKeyResponse. Each unwrapped envelope writes its Body as the only SOAP body element,
' VerifyLicenseKey or VerifyLicenseKeyResponse.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class VerifyLicenseKeyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VerifyLicenseKey", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As VerifyLicenseKeyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As VerifyLicenseKeyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class VerifyLicenseKeyRequestBody
        
        ''' <summary>
        ''' Omitted from the XML when Nothing because EmitDefaultValue is false; an empty string is
        ''' still sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public LicenseKey As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal LicenseKey As String)
            MyBase.New
            Me.LicenseKey = LicenseKey
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class VerifyLicenseKeyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VerifyLicenseKeyResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As VerifyLicenseKeyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As VerifyLicenseKeyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class VerifyLicenseKeyResponseBody
        
        ''' <summary>
        ''' The Boolean has no EmitDefaultValue:=false, so False is written explicitly rather than
        ''' dropped. On reading, a reply that lacks the element also leaves the field at False,
        ''' since the member is not marked IsRequired. False alone therefore cannot tell a sent
        ''' False from a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public VerifyLicenseKeyResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal VerifyLicenseKeyResult As Boolean)
            MyBase.New
            Me.VerifyLicenseKeyResult = VerifyLicenseKeyResult
        End Sub
    End Class
End Namespace
