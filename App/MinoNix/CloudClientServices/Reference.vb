' Declares the handler signatures and result carriers for asynchronous web service calls. Each
' ...CompletedEventHandler delegate is the shape of a handler that receives the raising object and
' an arguments object when a call finishes. Operations with no return value use the base
' AsyncCompletedEventArgs. Operations that return a value use a dedicated class derived from it,
' built inside the assembly from the raw results array plus the call's error, cancellation flag
' and caller state. Reading a class's typed Result property rethrows any recorded failure or
' cancellation before element 0 of the array is converted and returned.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MinoNix.CloudClientServices
    
    ''' <summary>
    ''' A handler of this shape gets the object that raised the completion event and an arguments
    ''' object whose Result holds the call's return value. Every delegate in this file uses the same
    ''' sender and arguments pairing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Items_GetCompletedEventHandler(ByVal sender As Object, ByVal e As Items_GetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Items_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Items_DeleteCompletedEventArgs)
    
    ''' <summary>
    ''' Takes the base AsyncCompletedEventArgs because the matching operation returns nothing. A
    ''' handler can only inspect Error, Cancelled and UserState; there is no Result to read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Item_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with its own arguments type rather than the base one, so the Put call hands back a
    ''' value the handler reads through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Items_PutCompletedEventHandler(ByVal sender As Object, ByVal e As Items_PutCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Items_CountByOwnersCompletedEventHandler(ByVal sender As Object, ByVal e As Items_CountByOwnersCompletedEventArgs)
    
    ''' <summary>
    ''' The delegate name and its arguments class name must stay in step, because each completion
    ''' event is declared with the handler type and raised with the matching arguments type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub ItemsDelete_ByOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As ItemsDelete_ByOwnerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Items_CountCompletedEventHandler(ByVal sender As Object, ByVal e As Items_CountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Items_View_ByOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As Items_View_ByOwnerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Items_ViewCompletedEventHandler(ByVal sender As Object, ByVal e As Items_ViewCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Definition_GetCompletedEventHandler(ByVal sender As Object, ByVal e As Definition_GetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Definition_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Definition_DeleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Definition_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As Definition_CreateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub Definitions_ViewCompletedEventHandler(ByVal sender As Object, ByVal e As Definitions_ViewCompletedEventArgs)
    
    ''' <summary>
    ''' Like the other value-returning handlers, reading e.Result throws if the call failed or was
    ''' cancelled, so a handler that must not throw checks e.Error and e.Cancelled first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub GetNewRecordIndexCompletedEventHandler(ByVal sender As Object, ByVal e As GetNewRecordIndexCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_ChangeCompletedEventHandler(ByVal sender As Object, ByVal e As List_ChangeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As List_DeleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_ExistsCompletedEventHandler(ByVal sender As Object, ByVal e As List_ExistsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_GetBatchByOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As List_GetBatchByOwnerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_GetBatchCompletedEventHandler(ByVal sender As Object, ByVal e As List_GetBatchCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_GetDateCreatedCompletedEventHandler(ByVal sender As Object, ByVal e As List_GetDateCreatedCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_GetCompletedEventHandler(ByVal sender As Object, ByVal e As List_GetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_Get_ByOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As List_Get_ByOwnerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_Get_PasswordCompletedEventHandler(ByVal sender As Object, ByVal e As List_Get_PasswordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_Get_lidCompletedEventHandler(ByVal sender As Object, ByVal e As List_Get_lidCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_LoginCompletedEventHandler(ByVal sender As Object, ByVal e As List_LoginCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_PutCompletedEventHandler(ByVal sender As Object, ByVal e As List_PutCompletedEventArgs)
    
    ''' <summary>
    ''' Another operation with no return value: success shows only as Error being Nothing and
    ''' Cancelled being False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_ClearCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Carries no result, so completion tells the handler only whether the call finished, failed or
    ''' was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_SetTimeUpdatedCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub List_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As List_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' Base arguments again: a handler can still tell concurrent calls apart through UserState,
    ''' which the base class keeps as given when the call was started.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub SendEmailCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' No return value is passed back here. A failure reaches the handler only through e.Error and
    ''' is never rethrown unless the handler does so itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub PostNewRegistrationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Shares the no-result pattern of the two delegates above it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub SendPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub SumCompletedEventHandler(ByVal sender As Object, ByVal e As SumCompletedEventArgs)
    
    ''' <summary>
    ''' The name starts with a lower-case x and is used as it stands; it must match the operation
    ''' and arguments class of the same prefix exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub xItem_RowNumberCompletedEventHandler(ByVal sender As Object, ByVal e As xItem_RowNumberCompletedEventArgs)
    
    ''' <summary>
    ''' Same name as the Ping handler in the registration namespace below. Each resolves
    ''' PingCompletedEventArgs within its own namespace, so the two handlers are distinct types and
    ''' cannot be swapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub PingCompletedEventHandler(ByVal sender As Object, ByVal e As PingCompletedEventArgs)
    
End Namespace

Namespace MinoNix.Product_Registration
    
    ''' <summary>
    ''' From here the delegates belong to the registration namespace and pair with the argument
    ''' classes declared later in this same namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub Register_VersionCompletedEventHandler(ByVal sender As Object, ByVal e As Register_VersionCompletedEventArgs)
    
    ''' <summary>
    ''' Its arguments class below exposes a String Result, read the same way as the other
    ''' String-valued results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PingCompletedEventHandler(ByVal sender As Object, ByVal e As PingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetRegistrationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRegistrationsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub RegisterPocketCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterPocketCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub RegisterDesktopCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterDesktopCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub RegisterMobileCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterMobileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LicenseDesktopCompletedEventHandler(ByVal sender As Object, ByVal e As LicenseDesktopCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LicenseMobileCompletedEventHandler(ByVal sender As Object, ByVal e As LicenseMobileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LicenseKeyExpandCompletedEventHandler(ByVal sender As Object, ByVal e As LicenseKeyExpandCompletedEventArgs)
    
    ''' <summary>
    ''' The arguments for this handler return a Boolean Result rather than a String, so a missing
    ''' value reads differently; see that class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub VerifyLicenseKeyCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyLicenseKeyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub VerifyMobileKeyCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyMobileKeyCompletedEventArgs)
    
    ''' <summary>
    ''' The last handler with no return value: Send_Message completes without a Result, only Error,
    ''' Cancelled and UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub Send_MessageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Partial Public Class Register_VersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the return values of the finished call as received. Only element 0 is ever read,
        ''' as the operation's single return value. It is set once in the constructor and never
        ''' replaced.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these arguments; handlers elsewhere only
        ''' receive and read them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing exception, cancelled and userState to the base is what makes the inherited
            ' Error, Cancelled, UserState and RaiseExceptionIfNecessary work here.
            MyBase.New(exception, cancelled, userState)
            ' Kept as passed in. It may be Nothing or empty when the call failed, which Result
            ' tolerates only because it checks for failure before indexing.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Must come before the index. A recorded error is rethrown as a
                ' TargetInvocationException wrapping Error, and a cancellation raises
                ' InvalidOperationException, so a failed call never reaches results(0).
                Me.RaiseExceptionIfNecessary
                ' Example: results = {"abc"}, Error Nothing, Cancelled False returns "abc". A
                ' Nothing element returns Nothing. An empty array with no error throws
                ' IndexOutOfRangeException here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class PingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same storage rule as the class above: element 0 is the Ping reply, kept unchanged for
        ''' the life of the object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, filled from the finished Ping call's results, error, cancellation
        ''' flag and caller state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancellation first, so a handler reading Result after a
                ' failed Ping gets the wrapped failure, not a null-array exception.
                Me.RaiseExceptionIfNecessary
                ' Returns the reply text as a String. A Nothing element stays Nothing, so callers
                ' that compare the text should allow for it.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetRegistrationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is the single returned value of the GetRegistrations call, passed back as one
        ''' String rather than as a list.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference; nothing here checks its length, which is left to the
            ' read in Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Failure and cancellation checks come first, so a rethrown error carries the
                ' original exception as its InnerException.
                Me.RaiseExceptionIfNecessary
                ' Converted with CType from Object. Under Option Strict Off, a non-String element
                ' would go through the runtime's String conversion rather than failing at compile
                ' time.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegisterPocketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Follows the same single-result layout: element 0 is the RegisterPocket return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' If the caller cancelled the call, reading Result raises
                ' InvalidOperationException even when results holds a value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegisterDesktopCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is the RegisterDesktop return value; the array is kept unchanged for the
        ''' object's lifetime.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same guard order as the other classes: check for failure first, then index.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegisterMobileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single-value results array for RegisterMobile, read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Handlers that want to inspect a failure without catching should read Error and
                ' Cancelled instead of Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LicenseDesktopCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the String returned by LicenseDesktop.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard rethrows on error or cancellation before any conversion takes place.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LicenseMobileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the String returned by LicenseMobile.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A cancelled call throws here rather than returning Nothing, so Nothing from
                ' Result means the service itself returned no text.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LicenseKeyExpandCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the String returned by LicenseKeyExpand.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same failure-then-value order, so a failed call never returns stale or partial
                ' text.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class VerifyLicenseKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is the Boolean answer of VerifyLicenseKey, boxed as Object in the array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend construction as the String-valued classes; only the type that Result
        ''' converts to differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Checks run first, so a failed verification call throws instead of quietly
                ' reading as False.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean goes through the runtime conversion: a boxed True
                ' returns True, and a Nothing element becomes False, so a missing value reads as
                ' not verified rather than raising.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class VerifyMobileKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is the Boolean answer of VerifyMobileKey.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A cancellation throws InvalidOperationException here, so only a finished,
                ' error-free call yields True or False.
                Me.RaiseExceptionIfNecessary
                ' As in the class above, Nothing converts to False and a boxed Boolean is unboxed.
                ' Example: results = {True} returns True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
