' Defines the request and reply messages of the LicenseKeyExpand service operation, which sends
' one license key string and receives one string result. Each unwrapped envelope exposes a single
' Body field. WCF writes that field as the only SOAP body element, named LicenseKeyExpand for the
' request and LicenseKeyExpandResponse for the reply.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    ''' <summary>
    ''' No wrapper element is added for this class because IsWrapped is false. The Name and
    ''' Namespace on Body alone decide the element the service sees, so changing them changes the
    ''' XML sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class LicenseKeyExpandRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LicenseKeyExpand", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As LicenseKeyExpandRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As LicenseKeyExpandRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class LicenseKeyExpandRequestBody
        
        ''' <summary>
        ''' EmitDefaultValue:=false drops the element when LicenseKey is Nothing; an empty string is
        ''' still sent as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public LicenseKey As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the key as given; no format or length check is made here.
        ''' </summary>
        Public Sub New(ByVal LicenseKey As String)
            MyBase.New
            Me.LicenseKey = LicenseKey
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class LicenseKeyExpandResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LicenseKeyExpandResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As LicenseKeyExpandResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As LicenseKeyExpandResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class LicenseKeyExpandResponseBody
        
        ''' <summary>
        ''' String result; it stays Nothing if the reply carries no such element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public LicenseKeyExpandResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal LicenseKeyExpandResult As String)
            MyBase.New
            Me.LicenseKeyExpandResult = LicenseKeyExpandResult
        End Sub
    End Class
End Namespace
