' Defines the request and reply messages of the LicenseDesktop service operation.
' LicenseDesktopRequest carries a LicenseDesktopRequestBody of seven strings, and
' LicenseDesktopResponse carries a LicenseDesktopResponseBody with one string result. Both
' envelopes are unwrapped, so each Body becomes the only SOAP body element, named LicenseDesktop
' or LicenseDesktopResponse. Every body field is a string marked EmitDefaultValue:=false, so any
' field left as Nothing is absent from the XML.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class LicenseDesktopRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LicenseDesktop", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As LicenseDesktopRequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing; assign it before the message is used.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As LicenseDesktopRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class LicenseDesktopRequestBody
        
        ''' <summary>
        ''' Fields go out by Order from 0 to 6: Name, Company, Email, ProductName, OtherEmail,
        ''' Version, LicenseKey. OtherEmail comes before Version here but is last in
        ''' RegisterDesktopRequestBody, so positional arguments cannot be reused between the two
        ''' constructors unchanged.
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
        Public OtherEmail As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Version As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public LicenseKey As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies each argument into the field of the same name without validation, in the Order
        ''' sequence. An empty string is still sent as an empty element, while Nothing drops the
        ''' element altogether.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal OtherEmail As String, ByVal Version As String, ByVal LicenseKey As String)
            MyBase.New
            Me.Name = Name
            Me.Company = Company
            Me.Email = Email
            Me.ProductName = ProductName
            Me.OtherEmail = OtherEmail
            Me.Version = Version
            Me.LicenseKey = LicenseKey
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class LicenseDesktopResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LicenseDesktopResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As LicenseDesktopResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As LicenseDesktopResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class LicenseDesktopResponseBody
        
        ''' <summary>
        ''' The service answers with one string; a reply without this element leaves the field
        ''' Nothing after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public LicenseDesktopResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal LicenseDesktopResult As String)
            MyBase.New
            Me.LicenseDesktopResult = LicenseDesktopResult
        End Sub
    End Class
End Namespace
