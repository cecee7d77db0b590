' Defines the request and reply messages of the RegisterDesktop service operation. A
' RegisterDesktopRequestBody of seven strings travels inside RegisterDesktopRequest. The answer
' returns as a RegisterDesktopResponseBody with one string, inside RegisterDesktopResponse.
' Neither envelope adds a wrapper element, so each Body is the lone SOAP body element, and every
' string field set to Nothing is left out of the XML.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterDesktopRequest
        
        ''' <summary>
        ''' The element name RegisterDesktop and the namespace set here are exactly what appears on
        ''' the wire; changing either changes the XML sent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterDesktop", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As RegisterDesktopRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegisterDesktopRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class RegisterDesktopRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Company As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Email As String
        
        ''' <summary>
        ''' This body uses Product, not ProductName as the license and mobile bodies do, so its
        ''' element is named Product.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Product As String
        
        ''' <summary>
        ''' NotUsed is still a data member at Order 4. A value other than Nothing is sent between
        ''' Product and Version; only Nothing omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public NotUsed As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Version As String
        
        ''' <summary>
        ''' OtherEmail is last here, at Order 6 after Version, whereas LicenseDesktopRequestBody
        ''' puts it before Version.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public OtherEmail As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the arguments unchecked, in Order sequence, so the fifth argument fills NotUsed
        ''' and the seventh fills OtherEmail.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal Product As String, ByVal NotUsed As String, ByVal Version As String, ByVal OtherEmail As String)
            MyBase.New
            Me.Name = Name
            Me.Company = Company
            Me.Email = Email
            Me.Product = Product
            Me.NotUsed = NotUsed
            Me.Version = Version
            Me.OtherEmail = OtherEmail
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterDesktopResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterDesktopResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As RegisterDesktopResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegisterDesktopResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class RegisterDesktopResponseBody
        
        ''' <summary>
        ''' String reply; it is Nothing when the response lacks this element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public RegisterDesktopResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal RegisterDesktopResult As String)
            MyBase.New
            Me.RegisterDesktopResult = RegisterDesktopResult
        End Sub
    End Class
End Namespace
