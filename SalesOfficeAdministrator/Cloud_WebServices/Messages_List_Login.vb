' Message contracts of wheelhouse_servicesSoap (the cloud service) that no other file of Cloud_WebServices holds.
' Ping, Items_Put, List_Exists, List_GetDateCreated, List_Get_Password, SendEmail, SendPassword, List_Login and
' List_Change are copied from 001's Dorsavio_Services with this contract's XML namespace; List_ChangeRequestBody
' takes the parameters of this service generation (002's wheelhouse_services.List_Change); the rest is written
' from the contract and 002's wheelhouse_services.
Option Strict Off
Option Explicit On

Namespace Cloud_WebServices
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class PingResponseBody
        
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class Items_PutResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Items_PutResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Items_PutResult As Integer)
            MyBase.New
            Me.Items_PutResult = Items_PutResult
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_ExistsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Exists", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_ExistsRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ExistsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_ExistsRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_ExistsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_ExistsResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_ExistsResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ExistsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_ExistsResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_ExistsResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_ExistsResult As Boolean)
            MyBase.New
            Me.List_ExistsResult = List_ExistsResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_GetDateCreatedRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetDateCreated", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_GetDateCreatedRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetDateCreatedRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/")>  _
    Public Class List_GetDateCreatedRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_GetDateCreatedResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_GetDateCreatedResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_GetDateCreatedResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_GetDateCreatedResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_GetDateCreatedResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_GetDateCreatedResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_GetDateCreatedResult As String)
            MyBase.New
            Me.List_GetDateCreatedResult = List_GetDateCreatedResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_Get_PasswordRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_Password", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Get_PasswordRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_PasswordRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_Get_PasswordRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_Get_PasswordResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_PasswordResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Get_PasswordResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_PasswordResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_Get_PasswordResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_Get_PasswordResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_Get_PasswordResult As String)
            MyBase.New
            Me.List_Get_PasswordResult = List_Get_PasswordResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendEmailRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendEmail", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendEmailRequestBody
        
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
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendEmailResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendPasswordRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendPassword", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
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
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendPasswordRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Listname As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public UserName As String
        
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
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendPasswordResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As SendPasswordResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendPasswordResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendPasswordResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_LoginResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_LoginResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_LoginResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_LoginResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class List_LoginResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_LoginResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_LoginResult As Integer)
            MyBase.New
            Me.List_LoginResult = List_LoginResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_ChangeRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Change", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_ChangeRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ChangeRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_ChangeRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public OldListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public NewListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public OldPassword As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public NewPassword As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public LicenseKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Email As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal OldListName As String, ByVal NewListName As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal LicenseKey As String, ByVal Email As String)
            MyBase.New
            Me.OldListName = OldListName
            Me.NewListName = NewListName
            Me.OldPassword = OldPassword
            Me.NewPassword = NewPassword
            Me.LicenseKey = LicenseKey
            Me.Email = Email
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_ChangeResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_ChangeResponse", Namespace:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_ChangeResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_ChangeResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://vendor.example/wheelhouse/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class List_ChangeResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_ChangeResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_ChangeResult As Boolean)
            MyBase.New
            Me.List_ChangeResult = List_ChangeResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_LoginRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Login", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_LoginRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_LoginRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_LoginRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Password As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String, ByVal Password As String)
            MyBase.New
            Me.ListName = ListName
            Me.Password = Password
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Get_EmailRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_Email", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Get_EmailRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_EmailRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Get_EmailRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Get_EmailResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Get_EmailResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Get_EmailResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Get_EmailResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Get_EmailResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_Get_EmailResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_Get_EmailResult As String)
            MyBase.New
            Me.List_Get_EmailResult = List_Get_EmailResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_FromKeyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_FromKey", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_FromKeyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_FromKeyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_FromKeyRequestBody
        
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_FromKeyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_FromKeyResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_FromKeyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_FromKeyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_FromKeyResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public List_FromKeyResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_FromKeyResult As String)
            MyBase.New
            Me.List_FromKeyResult = List_FromKeyResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_IsLicensedRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_IsLicensed", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_IsLicensedRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_IsLicensedRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_IsLicensedRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ListName As String)
            MyBase.New
            Me.ListName = ListName
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_IsLicensedResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_IsLicensedResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_IsLicensedResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_IsLicensedResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_IsLicensedResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_IsLicensedResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_IsLicensedResult As Boolean)
            MyBase.New
            Me.List_IsLicensedResult = List_IsLicensedResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Backup_ExistsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Backup_Exists", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Backup_ExistsRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Backup_ExistsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Backup_ExistsRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public BackupListName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal BackupListName As String)
            MyBase.New
            Me.BackupListName = BackupListName
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class List_Backup_ExistsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="List_Backup_ExistsResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As List_Backup_ExistsResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As List_Backup_ExistsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class List_Backup_ExistsResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public List_Backup_ExistsResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal List_Backup_ExistsResult As Boolean)
            MyBase.New
            Me.List_Backup_ExistsResult = List_Backup_ExistsResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Item_DeleteRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Item_Delete", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As Item_DeleteRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Item_DeleteRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://vendor.example/wheelhouse/")>  _
    Public Class Item_DeleteRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ItemID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ItemID As String)
            MyBase.New
            Me.ItemID = ItemID
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Item_DeleteResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Item_DeleteResponse", [Namespace]:="http://vendor.example/wheelhouse/", Order:=0)>  _
        Public Body As Item_DeleteResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Item_DeleteResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class Item_DeleteResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
End Namespace
