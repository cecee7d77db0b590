' Defines the request and reply messages of the LicenseMobile service operation.
' LicenseMobileRequest wraps a LicenseMobileRequestBody of six strings, and LicenseMobileResponse
' wraps a LicenseMobileResponseBody holding a single string result. Both envelopes are unwrapped
' message contracts, so each Body is written as the only SOAP body element, named LicenseMobile or
' LicenseMobileResponse.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace Product_Registration
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class LicenseMobileRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LicenseMobile", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As LicenseMobileRequestBody
        
        ''' <summary>
        ''' The parameterless constructor leaves Body as Nothing; set it before the message is used.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As LicenseMobileRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class LicenseMobileRequestBody
        
        ''' <summary>
        ''' Fields go out by Order from 0 to 5: Name, Company, Email, ProductName, Version,
        ''' LicenseKey. Unlike LicenseDesktopRequestBody there is no OtherEmail, so Version sits at
        ''' Order 4 and LicenseKey at Order 5. Each string is omitted when it is Nothing.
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
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public LicenseKey As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the arguments unchecked, in the same sequence as the Order values. Pass Nothing
        ''' to leave a field out of the message, or an empty string to send it empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal Company As String, ByVal Email As String, ByVal ProductName As String, ByVal Version As String, ByVal LicenseKey As String)
            MyBase.New
            Me.Name = Name
            Me.Company = Company
            Me.Email = Email
            Me.ProductName = ProductName
            Me.Version = Version
            Me.LicenseKey = LicenseKey
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class LicenseMobileResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LicenseMobileResponse", Namespace:="http://www.minonix.com/Register/RegisterProduct", Order:=0)>  _
        Public Body As LicenseMobileResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As LicenseMobileResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.minonix.com/Register/RegisterProduct")>  _
    Public Class LicenseMobileResponseBody
        
        ''' <summary>
        ''' Single string reply; it remains Nothing when the response has no LicenseMobileResult
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public LicenseMobileResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal LicenseMobileResult As String)
            MyBase.New
            Me.LicenseMobileResult = LicenseMobileResult
        End Sub
    End Class
End Namespace
