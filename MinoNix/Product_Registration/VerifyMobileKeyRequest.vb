' Defines the request and reply messages of the VerifyMobileKey service operation. One license key
' string is sent inside VerifyMobileKeyRequest, and one Boolean returns inside
' VerifyMobileKeyResponse. Both envelopes are unwrapped, so each Body is the only SOAP body
' element, named VerifyMobileKey or VerifyMobileKeyResponse.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class VerifyMobileKeyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VerifyMobileKey", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As VerifyMobileKeyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As VerifyMobileKeyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class VerifyMobileKeyRequestBody
        
        ''' <summary>
        ''' The field is named LicenseKey, as in VerifyLicenseKeyRequestBody, so its element name is
        ''' the same; only the enclosing VerifyMobileKey element differs. It is left out when
        ''' Nothing.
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
    Public Class VerifyMobileKeyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VerifyMobileKeyResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As VerifyMobileKeyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As VerifyMobileKeyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class VerifyMobileKeyResponseBody
        
        ''' <summary>
        ''' Written even when False, because this Boolean member does not set
        ''' EmitDefaultValue:=false. A reply missing the element also deserializes to False, since
        ''' IsRequired is not set. A False value therefore cannot by itself tell a sent False from
        ''' an absent element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public VerifyMobileKeyResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal VerifyMobileKeyResult As Boolean)
            MyBase.New
            Me.VerifyMobileKeyResult = VerifyMobileKeyResult
        End Sub
    End Class
End Namespace
