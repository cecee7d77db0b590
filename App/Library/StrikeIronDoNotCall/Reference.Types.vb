' Defines the SOAP header types and asynchronous result types for a client of a do-not-call phone
' number web service. LicenseInfo is a header that carries either registered or unregistered user
' details, and SubscriptionInfo is a header with license status, remaining hits and an amount.
' Each CompletedEventArgs class keeps the object array from a finished asynchronous call. Its
' Result property first rethrows any stored error or cancellation, then casts element 0 to that
' call's return type. The delegates give the handler signatures for the completion events;
' GetRemainingHits uses the plain AsyncCompletedEventArgs because it has no Result.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace MinoNix.StrikeIronDoNotCall
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.strikeiron.com"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://ws.strikeiron.com", IsNullable:=false)>  _
    Public Class LicenseInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Nothing in this class makes the two user fields exclusive: both can be set, or both left
        ''' Nothing.
        ''' </summary>
        Private unregisteredUserField As UnregisteredUser
        
        Private registeredUserField As RegisteredUser
        
        '''<remarks/>
        Public Property UnregisteredUser() As UnregisteredUser
            Get
                Return Me.unregisteredUserField
            End Get
            Set
                Me.unregisteredUserField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegisteredUser() As RegisteredUser
            Get
                Return Me.registeredUserField
            End Get
            Set
                Me.registeredUserField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.strikeiron.com"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://ws.strikeiron.com", IsNullable:=false)>  _
    Public Class SubscriptionInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' The numeric fields keep their default of 0 when the matching element is absent from the
        ''' XML. A status code of 0 therefore looks the same as a missing one.
        ''' </summary>
        Private licenseStatusCodeField As Integer
        
        Private licenseStatusField As String
        
        Private licenseActionCodeField As Integer
        
        Private licenseActionField As String
        
        ''' <summary>
        ''' RemainingHits is a plain Integer copied from the header. Nothing in this class
        ''' decrements or checks it.
        ''' </summary>
        Private remainingHitsField As Integer
        
        ''' <summary>
        ''' The amount is held as a Decimal, so the value keeps its exact decimal digits rather than
        ''' going through floating point.
        ''' </summary>
        Private amountField As Decimal
        
        '''<remarks/>
        Public Property LicenseStatusCode() As Integer
            Get
                Return Me.licenseStatusCodeField
            End Get
            Set
                Me.licenseStatusCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LicenseStatus() As String
            Get
                Return Me.licenseStatusField
            End Get
            Set
                Me.licenseStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LicenseActionCode() As Integer
            Get
                Return Me.licenseActionCodeField
            End Get
            Set
                Me.licenseActionCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LicenseAction() As String
            Get
                Return Me.licenseActionField
            End Get
            Set
                Me.licenseActionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RemainingHits() As Integer
            Get
                Return Me.remainingHitsField
            End Get
            Set
                Me.remainingHitsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Amount() As Decimal
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckNumberBatchCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This stores the array reference passed in, not a copy. Result reads only index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these arguments. The exception, cancelled
        ''' and userState values go to the base class, and Result relies on them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As NumberData()
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
                ' cancelled. It throws TargetInvocationException wrapping the stored error if the
                ' call failed. Either way, the cast below runs only for a call that completed
                ' normally.
                Me.RaiseExceptionIfNecessary
                ' The batch call yields an array of NumberData. A Nothing element casts to
                ' Nothing, while an element of any other type throws InvalidCastException even
                ' with Option Strict Off.
                Return CType(Me.results(0),NumberData())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction as the batch arguments. Only the Result type differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As NumberData
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the batch variant, element 0 is cast to a single NumberData rather than
                ' an array.
                Return CType(Me.results(0),NumberData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddDNCNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Errors and cancellation are held by the base class and surface only when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DNCResultData
            Get
                Me.RaiseExceptionIfNecessary
                ' Adding a DNC number and adding an EBR number both return DNCResultData, so one
                ' handler shape can read either result.
                Return CType(Me.results(0),DNCResultData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddEBRNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built the same way as AddDNCNumberCompletedEventArgs, with the results array kept by
        ''' reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DNCResultData
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result on a failed or cancelled call throws before this cast is reached.
                Return CType(Me.results(0),DNCResultData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateOrgIdOrSANCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Holds the outcome of the org ID or SAN update until Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As UpdateProjectStatus
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to UpdateProjectStatus. If it is Nothing, Result returns
                ' Nothing rather than throwing.
                Return CType(Me.results(0),UpdateProjectStatus)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.strikeiron.com")>  _
    Public Enum EBRType
        
        '''<remarks/>
        Sale = 0
        
        '''<remarks/>
        Inquiry = 1
        
        '''<remarks/>
        Permission = 2
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub CheckNumberBatchCompletedEventHandler(ByVal sender As Object, ByVal e As CheckNumberBatchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub CheckNumberCompletedEventHandler(ByVal sender As Object, ByVal e As CheckNumberCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub AddDNCNumberCompletedEventHandler(ByVal sender As Object, ByVal e As AddDNCNumberCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub AddEBRNumberCompletedEventHandler(ByVal sender As Object, ByVal e As AddEBRNumberCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetRemainingHitsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub UpdateOrgIdOrSANCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrgIdOrSANCompletedEventArgs)
    
End Namespace
