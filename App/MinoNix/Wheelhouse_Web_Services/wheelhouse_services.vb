Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MinoNix.Wheelhouse_Web_Services
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding and the XML namespace that qualifies every
    ''' request and response element below. DebuggerStepThrough makes the debugger step over these
    ''' members, and DesignerCategory("code") makes the IDE open the class as code rather than in a
    ''' designer. Inheriting SoapHttpClientProtocol supplies Invoke, BeginInvoke, EndInvoke,
    ''' InvokeAsync, CancelAsync, the URL, credentials and timeouts, and every member here depends
    ''' on them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wheelhouse_servicesSoap", [Namespace]:="http://minonix.net/wheelhouse/")>  _
    Public Class wheelhouse_services
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field ending in OperationCompleted caches the SendOrPostCallback given to
        ''' InvokeAsync for one operation. It stays Nothing until the first event-based call of that
        ''' operation fills it, and later calls reuse the same delegate instead of creating one per
        ''' request. Only the matching XAsync overload writes it, and nothing in this class clears
        ''' it again.
        ''' </summary>
        Private Definition_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Definition_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Definitions_ViewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Definition_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_GetBatchByOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_GetBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_Get_ByOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_PutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemsDelete_ByOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_ClearOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_Backup_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_DeleteByLicenseKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_BackupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_Backup_RestoreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Items_PutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_Backup_ExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_ExistsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_FromKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_Get_PasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_Get_EmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_ChangeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_GetDateCreatedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private List_IsLicensedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Item_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Items_CountByOwnersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Items_CountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Items_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Items_ViewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Item_RowNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SumOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes False only in the constructor's local-endpoint branch, which marks default
        ''' credentials as switched on automatically rather than chosen by a caller. It becomes True
        ''' when the constructor picks a non-local endpoint or when any caller assigns
        ''' UseDefaultCredentials through this class. The Url setter reads it to decide whether
        ''' automatically enabled credentials may be dropped.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The order of steps matters: the URL is assigned first so the local check can read it,
        ''' and the flag is written last so it overrides whatever the UseDefaultCredentials setter
        ''' recorded.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowing Url setter below, not straight to the base
            ' property. The flag is still False here, so the setter's outcome depends only on
            ' whether the base URL it replaces was already local. The settings value is parsed by
            ' IsLocalFileSystemWebService with System.Uri, so it must be an absolute URI or
            ' construction throws a UriFormatException.
            Me.Url = My.MySettings.Default.Library_Wheelhouse_Web_Services_wheelhouse_services
            ' Example: a localhost endpoint on port 8080 takes this branch and sends the process's
            ' default credentials. A localhost endpoint on port 80, or any other host on any port,
            ' takes the Else branch instead.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment runs the shadowing setter, which sets the flag to True as a side
                ' effect. The next line must come after it to put the flag back to False; in the
                ' other order the credentials would look caller-chosen, and a later move to a
                ' remote Url would keep sending them.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With the flag True, later Url changes never alter UseDefaultCredentials on their
                ' own, so whatever value is in force stays until a caller changes it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url only for code that holds the object typed as this class. A
        ''' caller using a SoapHttpClientProtocol or WebClientProtocol reference sets the base
        ''' property directly and skips the credential handling in this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three hold: the current URL is
                ' local, the credentials were switched on by the constructor and not by a caller,
                ' and the new URL is not local. Trace: construct with a localhost endpoint on port
                ' 8080, then set Url to a remote host, giving True, True, True, so
                ' UseDefaultCredentials becomes False. Setting another localhost URL on port 9000
                ' instead gives a False third test, and the credentials stay on. AndAlso
                ' short-circuits, so value is parsed only when the first two tests pass, and a
                ' malformed value then throws before the URL changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is used on purpose: going through Me.UseDefaultCredentials would set
                    ' the flag to True and mark an automatic change as a caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL is replaced only after the check, because the check has to read the
                ' old URL through MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Url, this property is shadowed, so only assignments made through a reference typed
        ''' as this class are recorded in the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base property holds the actual setting used when requests are sent; this
                ' class only adds the bookkeeping on the next line.
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even one that repeats the current value, sets the flag to True.
                ' From then on the Url setter never clears the credentials, because nothing in
                ' this class resets the flag except the constructor.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each XCompleted event is raised at most once per finished XAsync call, from the matching
        ''' OnXOperationCompleted method. Visual Basic creates a hidden backing field for each
        ''' event, named with the suffix Event, such as Definition_GetCompletedEvent, and those
        ''' methods test it for Nothing. Handlers learn about failures and cancellation from the
        ''' args they receive, not from a thrown exception.
        ''' </summary>
        Public Event Definition_GetCompleted As Definition_GetCompletedEventHandler
        
        Public Event Definition_DeleteCompleted As Definition_DeleteCompletedEventHandler
        
        Public Event Definitions_ViewCompleted As Definitions_ViewCompletedEventHandler
        
        Public Event Definition_CreateCompleted As Definition_CreateCompletedEventHandler
        
        Public Event PingCompleted As PingCompletedEventHandler
        
        Public Event List_GetBatchByOwnerCompleted As List_GetBatchByOwnerCompletedEventHandler
        
        Public Event List_GetBatchCompleted As List_GetBatchCompletedEventHandler
        
        Public Event List_Get_ByOwnerCompleted As List_Get_ByOwnerCompletedEventHandler
        
        Public Event List_GetCompleted As List_GetCompletedEventHandler
        
        Public Event List_PutCompleted As List_PutCompletedEventHandler
        
        Public Event ItemsDelete_ByOwnerCompleted As ItemsDelete_ByOwnerCompletedEventHandler
        
        Public Event List_ClearCompleted As List_ClearCompletedEventHandler
        
        Public Event List_DeleteCompleted As List_DeleteCompletedEventHandler
        
        Public Event List_Backup_DeleteCompleted As List_Backup_DeleteCompletedEventHandler
        
        Public Event List_DeleteByLicenseKeyCompleted As List_DeleteByLicenseKeyCompletedEventHandler
        
        Public Event List_BackupCompleted As List_BackupCompletedEventHandler
        
        Public Event List_Backup_RestoreCompleted As List_Backup_RestoreCompletedEventHandler
        
        Public Event List_CreateCompleted As List_CreateCompletedEventHandler
        
        Public Event Items_PutCompleted As Items_PutCompletedEventHandler
        
        Public Event List_Backup_ExistsCompleted As List_Backup_ExistsCompletedEventHandler
        
        Public Event List_ExistsCompleted As List_ExistsCompletedEventHandler
        
        Public Event List_FromKeyCompleted As List_FromKeyCompletedEventHandler
        
        Public Event List_LoginCompleted As List_LoginCompletedEventHandler
        
        Public Event List_Get_PasswordCompleted As List_Get_PasswordCompletedEventHandler
        
        Public Event List_Get_EmailCompleted As List_Get_EmailCompletedEventHandler
        
        Public Event SendEmailCompleted As SendEmailCompletedEventHandler
        
        Public Event SendPasswordCompleted As SendPasswordCompletedEventHandler
        
        Public Event List_ChangeCompleted As List_ChangeCompletedEventHandler
        
        Public Event List_GetDateCreatedCompleted As List_GetDateCreatedCompletedEventHandler
        
        Public Event List_IsLicensedCompleted As List_IsLicensedCompletedEventHandler
        
        Public Event Item_DeleteCompleted As Item_DeleteCompletedEventHandler
        
        Public Event Items_CountByOwnersCompleted As Items_CountByOwnersCompletedEventHandler
        
        Public Event Items_CountCompleted As Items_CountCompletedEventHandler
        
        Public Event Items_GetCompleted As Items_GetCompletedEventHandler
        
        Public Event Items_ViewCompleted As Items_ViewCompletedEventHandler
        
        Public Event Item_RowNumberCompleted As Item_RowNumberCompletedEventHandler
        
        Public Event SumCompleted As SumCompletedEventHandler
        
        ''' <summary>
        ''' SoapDocumentMethod supplies the SOAPAction header and makes the message document/literal
        ''' with Wrapped parameters. The arguments travel as child elements, in declaration order,
        ''' of one element named after the operation in the service namespace. Renaming a VB
        ''' parameter therefore changes the element name the server receives, even though every call
        ''' site still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Definition_Get", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Definition_Get(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal Page As Integer) As String
            ' Invoke looks up the operation by the name given as its first argument and serializes
            ' the array against this method's parameter list, which is why the array must hold
            ' exactly the parameters in their declared order. It then sends the request and blocks
            ' until the reply arrives. A SOAP fault is thrown as a SoapException and a transport
            ' failure as a WebException. results(0) holds the return element, cast here to String.
            Dim results() As Object = Me.Invoke("Definition_Get", New Object() {IsPublic, DefinitionID, Page})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' BeginInvoke starts the same request and returns at once with an IAsyncResult. The
        ''' callback runs when the reply is in and is not marshalled back to the caller's
        ''' synchronization context, unlike the event-based form. asyncState comes back unchanged on
        ''' the IAsyncResult.
        ''' </summary>
        Public Function BeginDefinition_Get(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal Page As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Definition_Get", New Object() {IsPublic, DefinitionID, Page}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits if the request is still running, then either returns the reply array or
        ''' rethrows the failure that ended the call, so errors from the Begin form surface here.
        ''' Pass only the IAsyncResult returned by BeginDefinition_Get, and call this once for each
        ''' Begin.
        ''' </summary>
        Public Function EndDefinition_Get(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as the user state. That leaves no distinct token for
        ''' picking out this particular call with CancelAsync while it is pending.
        ''' </summary>
        Public Overloads Sub Definition_GetAsync(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal Page As Integer)
            Me.Definition_GetAsync(IsPublic, DefinitionID, Page, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed through to the Completed event and is the value CancelAsync uses to
        ''' select this call. It must not equal the state of another call still pending on the same
        ''' proxy instance.
        ''' </summary>
        Public Overloads Sub Definition_GetAsync(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal Page As Integer, ByVal userState As Object)
            ' The delegate is created on first use and then kept. The check takes no lock, so two
            ' threads racing here may each create one; both target the same method, and either may
            ' end up cached.
            If (Me.Definition_GetOperationCompleted Is Nothing) Then
                Me.Definition_GetOperationCompleted = AddressOf Me.OnDefinition_GetOperationCompleted
            End If
            ' InvokeAsync captures the caller's SynchronizationContext and posts the callback to
            ' it when the call ends, so a call started on a Windows Forms or WPF UI thread raises
            ' Definition_GetCompleted on that thread. It returns immediately, and network and SOAP
            ' failures arrive later in the event args instead of being thrown here.
            Me.InvokeAsync("Definition_Get", New Object() {IsPublic, DefinitionID, Page}, Me.Definition_GetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reached only through the posted callback, with arg always holding the
        ''' InvokeCompletedEventArgs that InvokeAsync produced for this call.
        ''' </summary>
        Private Sub OnDefinition_GetOperationCompleted(ByVal arg As Object)
            ' Testing the backing field skips the cast and the allocation when nothing has
            ' subscribed. In that case the reply is dropped without notice, including any error it
            ' carried.
            If (Not (Me.Definition_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, Error, Cancelled and the caller's user state are passed
                ' through unchanged. Results is forwarded even when the call failed or was
                ' cancelled, so a handler should look at Error and Cancelled before using the
                ' result.
                RaiseEvent Definition_GetCompleted(Me, New Definition_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same operation shape as Definition_Get but with two arguments and an Integer reply.
        ''' Begin, End and Async below follow the same pattern as Definition_Get.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Definition_Delete", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Definition_Delete(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer) As Integer
            ' IsPublic and DefinitionID are serialized as xs:boolean and xs:int elements in that
            ' order. results(0) is the deserialized return element, unboxed to Integer by CType.
            Dim results() As Object = Me.Invoke("Definition_Delete", New Object() {IsPublic, DefinitionID})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginDefinition_Delete(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Definition_Delete", New Object() {IsPublic, DefinitionID}, callback, asyncState)
        End Function
        
        Public Function EndDefinition_Delete(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault from the asynchronous request is rethrown here before the conversion runs,
            ' so the cast runs only when a reply has arrived.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Definition_DeleteAsync(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer)
            Me.Definition_DeleteAsync(IsPublic, DefinitionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate and its own Completed event, so Definition_Get and
        ''' Definition_Delete calls running at once are reported separately.
        ''' </summary>
        Public Overloads Sub Definition_DeleteAsync(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal userState As Object)
            If (Me.Definition_DeleteOperationCompleted Is Nothing) Then
                Me.Definition_DeleteOperationCompleted = AddressOf Me.OnDefinition_DeleteOperationCompleted
            End If
            Me.InvokeAsync("Definition_Delete", New Object() {IsPublic, DefinitionID}, Me.Definition_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDefinition_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Definition_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Definition_DeleteCompletedEventArgs receives the whole results array; the
                ' Integer reply is the first element of it.
                RaiseEvent Definition_DeleteCompleted(Me, New Definition_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five arguments: one Boolean followed by four Strings, sent in the order declared.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Definitions_View", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Definitions_View(ByVal SearchPublic As Boolean, ByVal ListName_PrivateOnly As String, ByVal Type As String, ByVal SearchName As String, ByVal SearchKeyWord_PublicOnly As String) As String
            ' The suffixes in the parameter names become the element names on the wire, so they
            ' must match the server's contract exactly, oddities included.
            Dim results() As Object = Me.Invoke("Definitions_View", New Object() {SearchPublic, ListName_PrivateOnly, Type, SearchName, SearchKeyWord_PublicOnly})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDefinitions_View(ByVal SearchPublic As Boolean, ByVal ListName_PrivateOnly As String, ByVal Type As String, ByVal SearchName As String, ByVal SearchKeyWord_PublicOnly As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array here must stay identical in content and order to the one in the
            ' blocking method and in Definitions_ViewAsync. Each form builds its own array, so a
            ' change to the parameter list has to be made in all three.
            Return Me.BeginInvoke("Definitions_View", New Object() {SearchPublic, ListName_PrivateOnly, Type, SearchName, SearchKeyWord_PublicOnly}, callback, asyncState)
        End Function
        
        Public Function EndDefinitions_View(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Definitions_ViewAsync(ByVal SearchPublic As Boolean, ByVal ListName_PrivateOnly As String, ByVal Type As String, ByVal SearchName As String, ByVal SearchKeyWord_PublicOnly As String)
            Me.Definitions_ViewAsync(SearchPublic, ListName_PrivateOnly, Type, SearchName, SearchKeyWord_PublicOnly, Nothing)
        End Sub
        
        Public Overloads Sub Definitions_ViewAsync(ByVal SearchPublic As Boolean, ByVal ListName_PrivateOnly As String, ByVal Type As String, ByVal SearchName As String, ByVal SearchKeyWord_PublicOnly As String, ByVal userState As Object)
            If (Me.Definitions_ViewOperationCompleted Is Nothing) Then
                Me.Definitions_ViewOperationCompleted = AddressOf Me.OnDefinitions_ViewOperationCompleted
            End If
            ' The String reply reaches handlers through Definitions_ViewCompletedEventArgs; no
            ' parsing of that string happens in this class.
            Me.InvokeAsync("Definitions_View", New Object() {SearchPublic, ListName_PrivateOnly, Type, SearchName, SearchKeyWord_PublicOnly}, Me.Definitions_ViewOperationCompleted, userState)
        End Sub
        
        Private Sub OnDefinitions_ViewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Definitions_ViewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Definitions_ViewCompleted(Me, New Definitions_ViewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eight arguments, the widest request in this class after its position order: IsPublic,
        ''' then seven Strings. A swap of two String arguments at a call site still compiles,
        ''' because every one of them is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Definition_Create", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Definition_Create(ByVal IsPublic As Boolean, ByVal Type As String, ByVal Name As String, ByVal Version As String, ByVal Description As String, ByVal Definition As String, ByVal ListName_PrivateOnly As String, ByVal KeyWords_PublicOnly As String) As String
            ' Returns the first reply element as a String; the class does not interpret its
            ' content.
            Dim results() As Object = Me.Invoke("Definition_Create", New Object() {IsPublic, Type, Name, Version, Description, Definition, ListName_PrivateOnly, KeyWords_PublicOnly})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDefinition_Create(ByVal IsPublic As Boolean, ByVal Type As String, ByVal Name As String, ByVal Version As String, ByVal Description As String, ByVal Definition As String, ByVal ListName_PrivateOnly As String, ByVal KeyWords_PublicOnly As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Definition_Create", New Object() {IsPublic, Type, Name, Version, Description, Definition, ListName_PrivateOnly, KeyWords_PublicOnly}, callback, asyncState)
        End Function
        
        Public Function EndDefinition_Create(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Definition_CreateAsync(ByVal IsPublic As Boolean, ByVal Type As String, ByVal Name As String, ByVal Version As String, ByVal Description As String, ByVal Definition As String, ByVal ListName_PrivateOnly As String, ByVal KeyWords_PublicOnly As String)
            Me.Definition_CreateAsync(IsPublic, Type, Name, Version, Description, Definition, ListName_PrivateOnly, KeyWords_PublicOnly, Nothing)
        End Sub
        
        Public Overloads Sub Definition_CreateAsync(ByVal IsPublic As Boolean, ByVal Type As String, ByVal Name As String, ByVal Version As String, ByVal Description As String, ByVal Definition As String, ByVal ListName_PrivateOnly As String, ByVal KeyWords_PublicOnly As String, ByVal userState As Object)
            If (Me.Definition_CreateOperationCompleted Is Nothing) Then
                Me.Definition_CreateOperationCompleted = AddressOf Me.OnDefinition_CreateOperationCompleted
            End If
            ' Each call builds a new argument array, so an argument string changed by the caller
            ' after this line returns has no effect on the request already started.
            Me.InvokeAsync("Definition_Create", New Object() {IsPublic, Type, Name, Version, Description, Definition, ListName_PrivateOnly, KeyWords_PublicOnly}, Me.Definition_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDefinition_CreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Definition_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Definition_CreateCompleted(Me, New Definition_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An operation with no parameters: the request body holds only the empty wrapper element
        ''' named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Ping", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Ping() As String
            ' New Object(-1) {} is the Visual Basic form of a zero-length array, since -1 is its
            ' upper bound. The String reply is returned as received.
            Dim results() As Object = Me.Invoke("Ping", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPing(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same empty array is passed to BeginInvoke; the callback and state are the only
            ' inputs.
            Return Me.BeginInvoke("Ping", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PingAsync()
            ' Ping has no arguments, so this overload differs from the next only by the Nothing
            ' passed as user state.
            Me.PingAsync(Nothing)
        End Sub
        
        Public Overloads Sub PingAsync(ByVal userState As Object)
            If (Me.PingOperationCompleted Is Nothing) Then
                Me.PingOperationCompleted = AddressOf Me.OnPingOperationCompleted
            End If
            ' Calling PingAsync again while an earlier call with the same user state is still
            ' pending conflicts with that call, because the state identifies each pending call.
            Me.InvokeAsync("Ping", New Object(-1) {}, Me.PingOperationCompleted, userState)
        End Sub
        
        Private Sub OnPingOperationCompleted(ByVal arg As Object)
            If (Not (Me.PingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' PingCompletedEventArgs carries the same results array that the blocking Ping
                ' reads its String from.
                RaiseEvent PingCompleted(Me, New PingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' StartIndex and EndIndex are Long and serialized as xs:long, while Items_View pages with
        ''' Integer StartItem and EndItem. The two paging calls therefore do not share a parameter
        ''' type, and a value above Integer.MaxValue fits here but not there.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_GetBatchByOwner", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_GetBatchByOwner(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal SalesOwners As String) As String
            ' SalesOwners is sent as the last element, after the range. The class does no checking
            ' of the range, such as StartIndex not exceeding EndIndex; the server decides what an
            ' inverted or empty range returns.
            Dim results() As Object = Me.Invoke("List_GetBatchByOwner", New Object() {ListName, ItemType, StartIndex, EndIndex, SalesOwners})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginList_GetBatchByOwner(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal SalesOwners As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_GetBatchByOwner", New Object() {ListName, ItemType, StartIndex, EndIndex, SalesOwners}, callback, asyncState)
        End Function
        
        Public Function EndList_GetBatchByOwner(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub List_GetBatchByOwnerAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal SalesOwners As String)
            Me.List_GetBatchByOwnerAsync(ListName, ItemType, StartIndex, EndIndex, SalesOwners, Nothing)
        End Sub
        
        ''' <summary>
        ''' The five-argument array must match the blocking method's order exactly: ListName,
        ''' ItemType, StartIndex, EndIndex, SalesOwners.
        ''' </summary>
        Public Overloads Sub List_GetBatchByOwnerAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal SalesOwners As String, ByVal userState As Object)
            If (Me.List_GetBatchByOwnerOperationCompleted Is Nothing) Then
                Me.List_GetBatchByOwnerOperationCompleted = AddressOf Me.OnList_GetBatchByOwnerOperationCompleted
            End If
            Me.InvokeAsync("List_GetBatchByOwner", New Object() {ListName, ItemType, StartIndex, EndIndex, SalesOwners}, Me.List_GetBatchByOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_GetBatchByOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_GetBatchByOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_GetBatchByOwnerCompleted(Me, New List_GetBatchByOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' List_GetBatch is List_GetBatchByOwner without the SalesOwners element. It is a separate
        ''' SOAP operation with its own SOAPAction, not an overload of the other one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_GetBatch", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_GetBatch(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long) As String
            ' ItemType is an Integer here and goes out as xs:int; Item_RowNumber and Sum take a
            ' Short for their ItemType instead.
            Dim results() As Object = Me.Invoke("List_GetBatch", New Object() {ListName, ItemType, StartIndex, EndIndex})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginList_GetBatch(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_GetBatch", New Object() {ListName, ItemType, StartIndex, EndIndex}, callback, asyncState)
        End Function
        
        Public Function EndList_GetBatch(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub List_GetBatchAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long)
            Me.List_GetBatchAsync(ListName, ItemType, StartIndex, EndIndex, Nothing)
        End Sub
        
        Public Overloads Sub List_GetBatchAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal StartIndex As Long, ByVal EndIndex As Long, ByVal userState As Object)
            If (Me.List_GetBatchOperationCompleted Is Nothing) Then
                Me.List_GetBatchOperationCompleted = AddressOf Me.OnList_GetBatchOperationCompleted
            End If
            ' The delegate cached for List_GetBatch is separate from the one for
            ' List_GetBatchByOwner, so their completions raise their own events.
            Me.InvokeAsync("List_GetBatch", New Object() {ListName, ItemType, StartIndex, EndIndex}, Me.List_GetBatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_GetBatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_GetBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_GetBatchCompleted(Me, New List_GetBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the list name and the SalesOwners string in that order and returns a String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Get_ByOwner", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Get_ByOwner(ByVal ListName As String, ByVal SalesOwners As String) As String
            ' Both arguments are Strings, so swapping ListName and SalesOwners at a call site
            ' compiles and sends them under the wrong element names.
            Dim results() As Object = Me.Invoke("List_Get_ByOwner", New Object() {ListName, SalesOwners})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginList_Get_ByOwner(ByVal ListName As String, ByVal SalesOwners As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Get_ByOwner", New Object() {ListName, SalesOwners}, callback, asyncState)
        End Function
        
        Public Function EndList_Get_ByOwner(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub List_Get_ByOwnerAsync(ByVal ListName As String, ByVal SalesOwners As String)
            Me.List_Get_ByOwnerAsync(ListName, SalesOwners, Nothing)
        End Sub
        
        Public Overloads Sub List_Get_ByOwnerAsync(ByVal ListName As String, ByVal SalesOwners As String, ByVal userState As Object)
            If (Me.List_Get_ByOwnerOperationCompleted Is Nothing) Then
                Me.List_Get_ByOwnerOperationCompleted = AddressOf Me.OnList_Get_ByOwnerOperationCompleted
            End If
            Me.InvokeAsync("List_Get_ByOwner", New Object() {ListName, SalesOwners}, Me.List_Get_ByOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_Get_ByOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_Get_ByOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_Get_ByOwnerCompleted(Me, New List_Get_ByOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The simplest read operation: one String argument in and one String reply out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Get", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Get(ByVal ListName As String) As String
            ' Invoke's first argument names the operation and selects the request's SOAPAction, so
            ' it has to stay in step with the method and attribute above.
            Dim results() As Object = Me.Invoke("List_Get", New Object() {ListName})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginList_Get(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Get", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Function EndList_Get(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub List_GetAsync(ByVal ListName As String)
            Me.List_GetAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_GetAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_GetOperationCompleted Is Nothing) Then
                Me.List_GetOperationCompleted = AddressOf Me.OnList_GetOperationCompleted
            End If
            ' A single-element argument array; passing Nothing as ListName still sends the
            ' request, and the server decides how to answer it.
            Me.InvokeAsync("List_Get", New Object() {ListName}, Me.List_GetOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_GetCompleted(Me, New List_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two Strings and returns an Integer reply that is passed back unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Put", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Put(ByVal ListName As String, ByVal ListString As String) As Integer
            ' ListString travels as the text of one XML element. The serializer escapes characters
            ' such as < and &, and the server gets the original text back after parsing.
            Dim results() As Object = Me.Invoke("List_Put", New Object() {ListName, ListString})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginList_Put(ByVal ListName As String, ByVal ListString As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Put", New Object() {ListName, ListString}, callback, asyncState)
        End Function
        
        Public Function EndList_Put(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub List_PutAsync(ByVal ListName As String, ByVal ListString As String)
            Me.List_PutAsync(ListName, ListString, Nothing)
        End Sub
        
        Public Overloads Sub List_PutAsync(ByVal ListName As String, ByVal ListString As String, ByVal userState As Object)
            If (Me.List_PutOperationCompleted Is Nothing) Then
                Me.List_PutOperationCompleted = AddressOf Me.OnList_PutOperationCompleted
            End If
            ' As with the blocking form, the Integer result reaches handlers only through
            ' List_PutCompletedEventArgs.
            Me.InvokeAsync("List_Put", New Object() {ListName, ListString}, Me.List_PutOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_PutOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_PutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_PutCompleted(Me, New List_PutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A one-way-looking operation with no return value. The call still waits for the server's
        ''' reply and reports faults.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/ItemsDelete_ByOwner", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ItemsDelete_ByOwner(ByVal ListName As String, ByVal SalesOwners As String)
            ' The array Invoke returns is discarded because the reply has no return element.
            ' Invoke still blocks until the server answers and throws on a fault, so a normal
            ' return means the server replied without a fault.
            Me.Invoke("ItemsDelete_ByOwner", New Object() {ListName, SalesOwners})
        End Sub
        
        Public Function BeginItemsDelete_ByOwner(ByVal ListName As String, ByVal SalesOwners As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ItemsDelete_ByOwner", New Object() {ListName, SalesOwners}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke is called only for its effects here: it waits for completion and rethrows any
        ''' failure. Its returned array is not used.
        ''' </summary>
        Public Sub EndItemsDelete_ByOwner(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub ItemsDelete_ByOwnerAsync(ByVal ListName As String, ByVal SalesOwners As String)
            Me.ItemsDelete_ByOwnerAsync(ListName, SalesOwners, Nothing)
        End Sub
        
        Public Overloads Sub ItemsDelete_ByOwnerAsync(ByVal ListName As String, ByVal SalesOwners As String, ByVal userState As Object)
            If (Me.ItemsDelete_ByOwnerOperationCompleted Is Nothing) Then
                Me.ItemsDelete_ByOwnerOperationCompleted = AddressOf Me.OnItemsDelete_ByOwnerOperationCompleted
            End If
            Me.InvokeAsync("ItemsDelete_ByOwner", New Object() {ListName, SalesOwners}, Me.ItemsDelete_ByOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemsDelete_ByOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemsDelete_ByOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Operations without a return value report through a plain
                ' AsyncCompletedEventArgs, and invokeArgs.Results is not passed on. Error and
                ' Cancelled are still delivered.
                RaiseEvent ItemsDelete_ByOwnerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' List_Clear, List_Delete and List_Backup_Delete each send only a ListName element and
        ''' differ on the wire solely by operation name and SOAPAction. A wrong operation string in
        ''' Invoke would therefore call another of them without any type error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Clear", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub List_Clear(ByVal ListName As String)
            ' No value comes back, so success can only be inferred from the absence of an
            ' exception.
            Me.Invoke("List_Clear", New Object() {ListName})
        End Sub
        
        Public Function BeginList_Clear(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Clear", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Sub EndList_Clear(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub List_ClearAsync(ByVal ListName As String)
            Me.List_ClearAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_ClearAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_ClearOperationCompleted Is Nothing) Then
                Me.List_ClearOperationCompleted = AddressOf Me.OnList_ClearOperationCompleted
            End If
            Me.InvokeAsync("List_Clear", New Object() {ListName}, Me.List_ClearOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_ClearOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_ClearCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets no result object for this operation, only the outcome flags and
                ' the user state.
                RaiseEvent List_ClearCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Delete", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub List_Delete(ByVal ListName As String)
            ' Sends only ListName, under the List_Delete operation name, and returns nothing.
            Me.Invoke("List_Delete", New Object() {ListName})
        End Sub
        
        Public Function BeginList_Delete(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Delete", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Sub EndList_Delete(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub List_DeleteAsync(ByVal ListName As String)
            Me.List_DeleteAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_DeleteAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_DeleteOperationCompleted Is Nothing) Then
                Me.List_DeleteOperationCompleted = AddressOf Me.OnList_DeleteOperationCompleted
            End If
            Me.InvokeAsync("List_Delete", New Object() {ListName}, Me.List_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like the other operations without a result, the event args carry Error,
                ' Cancelled and the user state only.
                RaiseEvent List_DeleteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Backup_Delete", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub List_Backup_Delete(ByVal ListName As String)
            ' The same single-argument shape as List_Delete, but under the List_Backup_Delete
            ' operation name.
            Me.Invoke("List_Backup_Delete", New Object() {ListName})
        End Sub
        
        Public Function BeginList_Backup_Delete(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Backup_Delete", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Sub EndList_Backup_Delete(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub List_Backup_DeleteAsync(ByVal ListName As String)
            Me.List_Backup_DeleteAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_Backup_DeleteAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_Backup_DeleteOperationCompleted Is Nothing) Then
                Me.List_Backup_DeleteOperationCompleted = AddressOf Me.OnList_Backup_DeleteOperationCompleted
            End If
            Me.InvokeAsync("List_Backup_Delete", New Object() {ListName}, Me.List_Backup_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_Backup_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_Backup_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_Backup_DeleteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one String under the element name LicenseKey instead of ListName. No reply value
        ''' comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_DeleteByLicenseKey", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub List_DeleteByLicenseKey(ByVal LicenseKey As String)
            ' The array holds only LicenseKey; this is the only delete operation here keyed by
            ' that element.
            Me.Invoke("List_DeleteByLicenseKey", New Object() {LicenseKey})
        End Sub
        
        Public Function BeginList_DeleteByLicenseKey(ByVal LicenseKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_DeleteByLicenseKey", New Object() {LicenseKey}, callback, asyncState)
        End Function
        
        Public Sub EndList_DeleteByLicenseKey(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub List_DeleteByLicenseKeyAsync(ByVal LicenseKey As String)
            Me.List_DeleteByLicenseKeyAsync(LicenseKey, Nothing)
        End Sub
        
        Public Overloads Sub List_DeleteByLicenseKeyAsync(ByVal LicenseKey As String, ByVal userState As Object)
            If (Me.List_DeleteByLicenseKeyOperationCompleted Is Nothing) Then
                Me.List_DeleteByLicenseKeyOperationCompleted = AddressOf Me.OnList_DeleteByLicenseKeyOperationCompleted
            End If
            Me.InvokeAsync("List_DeleteByLicenseKey", New Object() {LicenseKey}, Me.List_DeleteByLicenseKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_DeleteByLicenseKeyOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_DeleteByLicenseKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures surface only through the Error property of these args; nothing is
                ' thrown to the code that called List_DeleteByLicenseKeyAsync.
                RaiseEvent List_DeleteByLicenseKeyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean taken from the first reply element; what True and False signify is
        ''' decided by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Backup", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Backup(ByVal ListName As String) As Boolean
            ' CType unboxes the deserialized xs:boolean. Any fault is thrown by Invoke before this
            ' cast is reached.
            Dim results() As Object = Me.Invoke("List_Backup", New Object() {ListName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginList_Backup(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Backup", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Function EndList_Backup(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub List_BackupAsync(ByVal ListName As String)
            Me.List_BackupAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_BackupAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_BackupOperationCompleted Is Nothing) Then
                Me.List_BackupOperationCompleted = AddressOf Me.OnList_BackupOperationCompleted
            End If
            Me.InvokeAsync("List_Backup", New Object() {ListName}, Me.List_BackupOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_BackupOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_BackupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' List_BackupCompletedEventArgs receives the results array from which the Boolean
                ' is taken.
                RaiseEvent List_BackupCompleted(Me, New List_BackupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-String-in, Boolean-out shape as List_Backup, under its own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Backup_Restore", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Backup_Restore(ByVal ListName As String) As Boolean
            ' The Boolean is returned exactly as the service sent it; this class adds no retry or
            ' check around it.
            Dim results() As Object = Me.Invoke("List_Backup_Restore", New Object() {ListName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginList_Backup_Restore(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Backup_Restore", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Function EndList_Backup_Restore(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub List_Backup_RestoreAsync(ByVal ListName As String)
            Me.List_Backup_RestoreAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_Backup_RestoreAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_Backup_RestoreOperationCompleted Is Nothing) Then
                Me.List_Backup_RestoreOperationCompleted = AddressOf Me.OnList_Backup_RestoreOperationCompleted
            End If
            Me.InvokeAsync("List_Backup_Restore", New Object() {ListName}, Me.List_Backup_RestoreOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_Backup_RestoreOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_Backup_RestoreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_Backup_RestoreCompleted(Me, New List_Backup_RestoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four Strings in the order ListName, Password, LicenseKey, Email, with a Boolean reply.
        ''' The password travels as element text in the SOAP body, so only an https Url protects it
        ''' in transit.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Create", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Create(ByVal ListName As String, ByVal Password As String, ByVal LicenseKey As String, ByVal Email As String) As Boolean
            ' Since all four arguments are Strings, their order here is the only thing that ties
            ' each value to its element name on the wire.
            Dim results() As Object = Me.Invoke("List_Create", New Object() {ListName, Password, LicenseKey, Email})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginList_Create(ByVal ListName As String, ByVal Password As String, ByVal LicenseKey As String, ByVal Email As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form builds its own copy of the same four-element array and must be kept
            ' in the same order as the blocking form.
            Return Me.BeginInvoke("List_Create", New Object() {ListName, Password, LicenseKey, Email}, callback, asyncState)
        End Function
        
        Public Function EndList_Create(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub List_CreateAsync(ByVal ListName As String, ByVal Password As String, ByVal LicenseKey As String, ByVal Email As String)
            Me.List_CreateAsync(ListName, Password, LicenseKey, Email, Nothing)
        End Sub
        
        Public Overloads Sub List_CreateAsync(ByVal ListName As String, ByVal Password As String, ByVal LicenseKey As String, ByVal Email As String, ByVal userState As Object)
            If (Me.List_CreateOperationCompleted Is Nothing) Then
                Me.List_CreateOperationCompleted = AddressOf Me.OnList_CreateOperationCompleted
            End If
            Me.InvokeAsync("List_Create", New Object() {ListName, Password, LicenseKey, Email}, Me.List_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_CreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_CreateCompleted(Me, New List_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a list name and one String holding the items, and returns an Integer reply
        ''' unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Items_Put", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Items_Put(ByVal ListName As String, ByVal ItemListString As String) As Integer
            ' ItemListString is sent as a single element; this class does not split or validate
            ' the items inside it.
            Dim results() As Object = Me.Invoke("Items_Put", New Object() {ListName, ItemListString})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginItems_Put(ByVal ListName As String, ByVal ItemListString As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Items_Put", New Object() {ListName, ItemListString}, callback, asyncState)
        End Function
        
        Public Function EndItems_Put(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Items_PutAsync(ByVal ListName As String, ByVal ItemListString As String)
            Me.Items_PutAsync(ListName, ItemListString, Nothing)
        End Sub
        
        Public Overloads Sub Items_PutAsync(ByVal ListName As String, ByVal ItemListString As String, ByVal userState As Object)
            If (Me.Items_PutOperationCompleted Is Nothing) Then
                Me.Items_PutOperationCompleted = AddressOf Me.OnItems_PutOperationCompleted
            End If
            Me.InvokeAsync("Items_Put", New Object() {ListName, ItemListString}, Me.Items_PutOperationCompleted, userState)
        End Sub
        
        Private Sub OnItems_PutOperationCompleted(ByVal arg As Object)
            If (Not (Me.Items_PutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Items_PutCompleted(Me, New Items_PutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is named BackupListName, unlike ListName in List_Backup, so the request
        ''' element carries that different name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Backup_Exists", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Backup_Exists(ByVal BackupListName As String) As Boolean
            ' The Boolean reply is unboxed from the first element of the results array.
            Dim results() As Object = Me.Invoke("List_Backup_Exists", New Object() {BackupListName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginList_Backup_Exists(ByVal BackupListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Backup_Exists", New Object() {BackupListName}, callback, asyncState)
        End Function
        
        Public Function EndList_Backup_Exists(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub List_Backup_ExistsAsync(ByVal BackupListName As String)
            Me.List_Backup_ExistsAsync(BackupListName, Nothing)
        End Sub
        
        Public Overloads Sub List_Backup_ExistsAsync(ByVal BackupListName As String, ByVal userState As Object)
            If (Me.List_Backup_ExistsOperationCompleted Is Nothing) Then
                Me.List_Backup_ExistsOperationCompleted = AddressOf Me.OnList_Backup_ExistsOperationCompleted
            End If
            Me.InvokeAsync("List_Backup_Exists", New Object() {BackupListName}, Me.List_Backup_ExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_Backup_ExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_Backup_ExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_Backup_ExistsCompleted(Me, New List_Backup_ExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One String in and a Boolean out, under the List_Exists operation; it is separate from
        ''' List_Backup_Exists and uses the ListName element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Exists", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Exists(ByVal ListName As String) As Boolean
            ' Invoke blocks the calling thread for the whole round trip. On a UI thread the
            ' List_ExistsAsync form avoids freezing the interface.
            Dim results() As Object = Me.Invoke("List_Exists", New Object() {ListName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginList_Exists(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Exists", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Function EndList_Exists(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub List_ExistsAsync(ByVal ListName As String)
            Me.List_ExistsAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_ExistsAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_ExistsOperationCompleted Is Nothing) Then
                Me.List_ExistsOperationCompleted = AddressOf Me.OnList_ExistsOperationCompleted
            End If
            Me.InvokeAsync("List_Exists", New Object() {ListName}, Me.List_ExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_ExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_ExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_ExistsCompleted(Me, New List_ExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a LicenseKey element and returns the String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_FromKey", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_FromKey(ByVal LicenseKey As String) As String
            ' A fault for an unknown key would arrive as a SoapException from Invoke; any other
            ' reply is returned as given.
            Dim results() As Object = Me.Invoke("List_FromKey", New Object() {LicenseKey})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginList_FromKey(ByVal LicenseKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_FromKey", New Object() {LicenseKey}, callback, asyncState)
        End Function
        
        Public Function EndList_FromKey(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub List_FromKeyAsync(ByVal LicenseKey As String)
            Me.List_FromKeyAsync(LicenseKey, Nothing)
        End Sub
        
        Public Overloads Sub List_FromKeyAsync(ByVal LicenseKey As String, ByVal userState As Object)
            If (Me.List_FromKeyOperationCompleted Is Nothing) Then
                Me.List_FromKeyOperationCompleted = AddressOf Me.OnList_FromKeyOperationCompleted
            End If
            Me.InvokeAsync("List_FromKey", New Object() {LicenseKey}, Me.List_FromKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_FromKeyOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_FromKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_FromKeyCompleted(Me, New List_FromKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends ListName and Password and returns an Integer reply. Its codes are defined by the
        ''' server and passed through unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Login", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Login(ByVal ListName As String, ByVal Password As String) As Integer
            ' Password is sent in the request body like any other String parameter, in the second
            ' position.
            Dim results() As Object = Me.Invoke("List_Login", New Object() {ListName, Password})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginList_Login(ByVal ListName As String, ByVal Password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Login", New Object() {ListName, Password}, callback, asyncState)
        End Function
        
        Public Function EndList_Login(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub List_LoginAsync(ByVal ListName As String, ByVal Password As String)
            Me.List_LoginAsync(ListName, Password, Nothing)
        End Sub
        
        Public Overloads Sub List_LoginAsync(ByVal ListName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.List_LoginOperationCompleted Is Nothing) Then
                Me.List_LoginOperationCompleted = AddressOf Me.OnList_LoginOperationCompleted
            End If
            ' Two calls in flight at once need different user states, and each completion raises
            ' List_LoginCompleted with its own state.
            Me.InvokeAsync("List_Login", New Object() {ListName, Password}, Me.List_LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_LoginCompleted(Me, New List_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One ListName element in and a String reply out, returned without processing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Get_Password", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Get_Password(ByVal ListName As String) As String
            Dim results() As Object = Me.Invoke("List_Get_Password", New Object() {ListName})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginList_Get_Password(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Get_Password", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Function EndList_Get_Password(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub List_Get_PasswordAsync(ByVal ListName As String)
            Me.List_Get_PasswordAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_Get_PasswordAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_Get_PasswordOperationCompleted Is Nothing) Then
                Me.List_Get_PasswordOperationCompleted = AddressOf Me.OnList_Get_PasswordOperationCompleted
            End If
            Me.InvokeAsync("List_Get_Password", New Object() {ListName}, Me.List_Get_PasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_Get_PasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_Get_PasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_Get_PasswordCompleted(Me, New List_Get_PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as List_Get_Password, under the List_Get_Email operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Get_Email", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Get_Email(ByVal ListName As String) As String
            Dim results() As Object = Me.Invoke("List_Get_Email", New Object() {ListName})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginList_Get_Email(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Get_Email", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Function EndList_Get_Email(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub List_Get_EmailAsync(ByVal ListName As String)
            Me.List_Get_EmailAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_Get_EmailAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_Get_EmailOperationCompleted Is Nothing) Then
                Me.List_Get_EmailOperationCompleted = AddressOf Me.OnList_Get_EmailOperationCompleted
            End If
            Me.InvokeAsync("List_Get_Email", New Object() {ListName}, Me.List_Get_EmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_Get_EmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_Get_EmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_Get_EmailCompleted(Me, New List_Get_EmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four Strings and no reply value. The message content is sent to the service, which does
        ''' the sending, and this class only waits for its reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/SendEmail", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SendEmail(ByVal UserName As String, ByVal SendToAddress As String, ByVal Subject As String, ByVal MessageText As String)
            ' The order is UserName, SendToAddress, Subject, MessageText; all are Strings, so the
            ' compiler cannot catch a misordered call.
            Me.Invoke("SendEmail", New Object() {UserName, SendToAddress, Subject, MessageText})
        End Sub
        
        Public Function BeginSendEmail(ByVal UserName As String, ByVal SendToAddress As String, ByVal Subject As String, ByVal MessageText As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendEmail", New Object() {UserName, SendToAddress, Subject, MessageText}, callback, asyncState)
        End Function
        
        Public Sub EndSendEmail(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub SendEmailAsync(ByVal UserName As String, ByVal SendToAddress As String, ByVal Subject As String, ByVal MessageText As String)
            Me.SendEmailAsync(UserName, SendToAddress, Subject, MessageText, Nothing)
        End Sub
        
        Public Overloads Sub SendEmailAsync(ByVal UserName As String, ByVal SendToAddress As String, ByVal Subject As String, ByVal MessageText As String, ByVal userState As Object)
            If (Me.SendEmailOperationCompleted Is Nothing) Then
                Me.SendEmailOperationCompleted = AddressOf Me.OnSendEmailOperationCompleted
            End If
            Me.InvokeAsync("SendEmail", New Object() {UserName, SendToAddress, Subject, MessageText}, Me.SendEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result exists for this operation, so only the outcome flags and the user
                ' state reach the handler.
                RaiseEvent SendEmailCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first parameter is named Listname with a lowercase n, and that exact casing becomes
        ''' the element name. XML names are case-sensitive, so it cannot be aligned with ListName
        ''' elsewhere without the server agreeing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/SendPassword", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SendPassword(ByVal Listname As String, ByVal UserName As String, ByVal Language As Integer)
            ' Language is an Integer and is sent as xs:int after the two Strings.
            Me.Invoke("SendPassword", New Object() {Listname, UserName, Language})
        End Sub
        
        Public Function BeginSendPassword(ByVal Listname As String, ByVal UserName As String, ByVal Language As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendPassword", New Object() {Listname, UserName, Language}, callback, asyncState)
        End Function
        
        Public Sub EndSendPassword(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub SendPasswordAsync(ByVal Listname As String, ByVal UserName As String, ByVal Language As Integer)
            Me.SendPasswordAsync(Listname, UserName, Language, Nothing)
        End Sub
        
        Public Overloads Sub SendPasswordAsync(ByVal Listname As String, ByVal UserName As String, ByVal Language As Integer, ByVal userState As Object)
            If (Me.SendPasswordOperationCompleted Is Nothing) Then
                Me.SendPasswordOperationCompleted = AddressOf Me.OnSendPasswordOperationCompleted
            End If
            Me.InvokeAsync("SendPassword", New Object() {Listname, UserName, Language}, Me.SendPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendPasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendPasswordCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six Strings in the order OldListName, NewListName, OldPassword, NewPassword, LicenseKey,
        ''' Email, with a Boolean reply. Mixing up an old and a new value compiles silently.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_Change", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_Change(ByVal OldListName As String, ByVal NewListName As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal LicenseKey As String, ByVal Email As String) As Boolean
            ' Both passwords are sent in the body of the same request.
            Dim results() As Object = Me.Invoke("List_Change", New Object() {OldListName, NewListName, OldPassword, NewPassword, LicenseKey, Email})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginList_Change(ByVal OldListName As String, ByVal NewListName As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal LicenseKey As String, ByVal Email As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_Change", New Object() {OldListName, NewListName, OldPassword, NewPassword, LicenseKey, Email}, callback, asyncState)
        End Function
        
        Public Function EndList_Change(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub List_ChangeAsync(ByVal OldListName As String, ByVal NewListName As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal LicenseKey As String, ByVal Email As String)
            Me.List_ChangeAsync(OldListName, NewListName, OldPassword, NewPassword, LicenseKey, Email, Nothing)
        End Sub
        
        Public Overloads Sub List_ChangeAsync(ByVal OldListName As String, ByVal NewListName As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal LicenseKey As String, ByVal Email As String, ByVal userState As Object)
            If (Me.List_ChangeOperationCompleted Is Nothing) Then
                Me.List_ChangeOperationCompleted = AddressOf Me.OnList_ChangeOperationCompleted
            End If
            Me.InvokeAsync("List_Change", New Object() {OldListName, NewListName, OldPassword, NewPassword, LicenseKey, Email}, Me.List_ChangeOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_ChangeOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_ChangeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_ChangeCompleted(Me, New List_ChangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is declared as a String, not a DateTime, so no date parsing happens here. A
        ''' caller that needs a date has to parse the text, whose format the server decides.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_GetDateCreated", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_GetDateCreated(ByVal ListName As String) As String
            ' Returns the first reply element unchanged.
            Dim results() As Object = Me.Invoke("List_GetDateCreated", New Object() {ListName})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginList_GetDateCreated(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_GetDateCreated", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Function EndList_GetDateCreated(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub List_GetDateCreatedAsync(ByVal ListName As String)
            Me.List_GetDateCreatedAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_GetDateCreatedAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_GetDateCreatedOperationCompleted Is Nothing) Then
                Me.List_GetDateCreatedOperationCompleted = AddressOf Me.OnList_GetDateCreatedOperationCompleted
            End If
            Me.InvokeAsync("List_GetDateCreated", New Object() {ListName}, Me.List_GetDateCreatedOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_GetDateCreatedOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_GetDateCreatedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_GetDateCreatedCompleted(Me, New List_GetDateCreatedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One ListName element in and a Boolean reply out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/List_IsLicensed", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function List_IsLicensed(ByVal ListName As String) As Boolean
            ' The Boolean is returned as sent. The class keeps no cache, so each call is a fresh
            ' round trip.
            Dim results() As Object = Me.Invoke("List_IsLicensed", New Object() {ListName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginList_IsLicensed(ByVal ListName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("List_IsLicensed", New Object() {ListName}, callback, asyncState)
        End Function
        
        Public Function EndList_IsLicensed(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub List_IsLicensedAsync(ByVal ListName As String)
            Me.List_IsLicensedAsync(ListName, Nothing)
        End Sub
        
        Public Overloads Sub List_IsLicensedAsync(ByVal ListName As String, ByVal userState As Object)
            If (Me.List_IsLicensedOperationCompleted Is Nothing) Then
                Me.List_IsLicensedOperationCompleted = AddressOf Me.OnList_IsLicensedOperationCompleted
            End If
            Me.InvokeAsync("List_IsLicensed", New Object() {ListName}, Me.List_IsLicensedOperationCompleted, userState)
        End Sub
        
        Private Sub OnList_IsLicensedOperationCompleted(ByVal arg As Object)
            If (Not (Me.List_IsLicensedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent List_IsLicensedCompleted(Me, New List_IsLicensedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the item identifier as a String, not a number, and returns nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Item_Delete", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Item_Delete(ByVal ItemID As String)
            ' ItemID goes out as xs:string, so any text is accepted locally and only the server
            ' can reject it.
            Me.Invoke("Item_Delete", New Object() {ItemID})
        End Sub
        
        Public Function BeginItem_Delete(ByVal ItemID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Item_Delete", New Object() {ItemID}, callback, asyncState)
        End Function
        
        Public Sub EndItem_Delete(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub Item_DeleteAsync(ByVal ItemID As String)
            Me.Item_DeleteAsync(ItemID, Nothing)
        End Sub
        
        Public Overloads Sub Item_DeleteAsync(ByVal ItemID As String, ByVal userState As Object)
            If (Me.Item_DeleteOperationCompleted Is Nothing) Then
                Me.Item_DeleteOperationCompleted = AddressOf Me.OnItem_DeleteOperationCompleted
            End If
            Me.InvokeAsync("Item_Delete", New Object() {ItemID}, Me.Item_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnItem_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Item_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Item_DeleteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends ListName, ItemType as xs:int, and SalesOwners, and returns an Integer count from
        ''' the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Items_CountByOwners", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Items_CountByOwners(ByVal ListName As String, ByVal ItemType As Integer, ByVal SalesOwners As String) As Integer
            ' The argument order places ItemType between the two Strings, unlike List_Get_ByOwner,
            ' where SalesOwners directly follows ListName.
            Dim results() As Object = Me.Invoke("Items_CountByOwners", New Object() {ListName, ItemType, SalesOwners})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginItems_CountByOwners(ByVal ListName As String, ByVal ItemType As Integer, ByVal SalesOwners As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Items_CountByOwners", New Object() {ListName, ItemType, SalesOwners}, callback, asyncState)
        End Function
        
        Public Function EndItems_CountByOwners(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Items_CountByOwnersAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal SalesOwners As String)
            Me.Items_CountByOwnersAsync(ListName, ItemType, SalesOwners, Nothing)
        End Sub
        
        Public Overloads Sub Items_CountByOwnersAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal SalesOwners As String, ByVal userState As Object)
            If (Me.Items_CountByOwnersOperationCompleted Is Nothing) Then
                Me.Items_CountByOwnersOperationCompleted = AddressOf Me.OnItems_CountByOwnersOperationCompleted
            End If
            Me.InvokeAsync("Items_CountByOwners", New Object() {ListName, ItemType, SalesOwners}, Me.Items_CountByOwnersOperationCompleted, userState)
        End Sub
        
        Private Sub OnItems_CountByOwnersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Items_CountByOwnersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Items_CountByOwnersCompleted(Me, New Items_CountByOwnersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Items_CountByOwners without the SalesOwners element: ListName and an Integer ItemType
        ''' in, an Integer out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Items_Count", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Items_Count(ByVal ListName As String, ByVal ItemType As Integer) As Integer
            ' An Integer reply caps the count this method can return at Integer.MaxValue, even
            ' where the paging calls use Long indexes.
            Dim results() As Object = Me.Invoke("Items_Count", New Object() {ListName, ItemType})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginItems_Count(ByVal ListName As String, ByVal ItemType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Items_Count", New Object() {ListName, ItemType}, callback, asyncState)
        End Function
        
        Public Function EndItems_Count(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Items_CountAsync(ByVal ListName As String, ByVal ItemType As Integer)
            Me.Items_CountAsync(ListName, ItemType, Nothing)
        End Sub
        
        Public Overloads Sub Items_CountAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal userState As Object)
            If (Me.Items_CountOperationCompleted Is Nothing) Then
                Me.Items_CountOperationCompleted = AddressOf Me.OnItems_CountOperationCompleted
            End If
            Me.InvokeAsync("Items_Count", New Object() {ListName, ItemType}, Me.Items_CountOperationCompleted, userState)
        End Sub
        
        Private Sub OnItems_CountOperationCompleted(ByVal arg As Object)
            If (Not (Me.Items_CountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Items_CountCompleted(Me, New Items_CountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole list of IDs goes as one String element, and this class does not split or check
        ''' the commas.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Items_Get", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Items_Get(ByVal CommaDelimitedItemIDList As String) As String
            ' Returns the String reply as received; how it encodes the items is up to the server.
            Dim results() As Object = Me.Invoke("Items_Get", New Object() {CommaDelimitedItemIDList})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginItems_Get(ByVal CommaDelimitedItemIDList As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Items_Get", New Object() {CommaDelimitedItemIDList}, callback, asyncState)
        End Function
        
        Public Function EndItems_Get(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Items_GetAsync(ByVal CommaDelimitedItemIDList As String)
            Me.Items_GetAsync(CommaDelimitedItemIDList, Nothing)
        End Sub
        
        Public Overloads Sub Items_GetAsync(ByVal CommaDelimitedItemIDList As String, ByVal userState As Object)
            If (Me.Items_GetOperationCompleted Is Nothing) Then
                Me.Items_GetOperationCompleted = AddressOf Me.OnItems_GetOperationCompleted
            End If
            Me.InvokeAsync("Items_Get", New Object() {CommaDelimitedItemIDList}, Me.Items_GetOperationCompleted, userState)
        End Sub
        
        Private Sub OnItems_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.Items_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Items_GetCompleted(Me, New Items_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five arguments: ListName, then four Integers for ItemType, SortFieldIndex, StartItem and
        ''' EndItem. The four Integers compile in any order, so their positions must be kept
        ''' exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Items_View", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Items_View(ByVal ListName As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer) As String
            ' StartItem and EndItem are Integer here, so ranges beyond Integer.MaxValue need
            ' List_GetBatch with its Long indexes.
            Dim results() As Object = Me.Invoke("Items_View", New Object() {ListName, ItemType, SortFieldIndex, StartItem, EndItem})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginItems_View(ByVal ListName As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Items_View", New Object() {ListName, ItemType, SortFieldIndex, StartItem, EndItem}, callback, asyncState)
        End Function
        
        Public Function EndItems_View(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Items_ViewAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer)
            Me.Items_ViewAsync(ListName, ItemType, SortFieldIndex, StartItem, EndItem, Nothing)
        End Sub
        
        Public Overloads Sub Items_ViewAsync(ByVal ListName As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer, ByVal userState As Object)
            If (Me.Items_ViewOperationCompleted Is Nothing) Then
                Me.Items_ViewOperationCompleted = AddressOf Me.OnItems_ViewOperationCompleted
            End If
            Me.InvokeAsync("Items_View", New Object() {ListName, ItemType, SortFieldIndex, StartItem, EndItem}, Me.Items_ViewOperationCompleted, userState)
        End Sub
        
        Private Sub OnItems_ViewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Items_ViewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Items_ViewCompleted(Me, New Items_ViewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Items_View limited to the items of the sales owners named in Owner.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Items_View_ByOwner", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Items_View_ByOwner(ByVal ListName As String, ByVal Owner As String, ByVal ItemType As Integer, ByVal SortFieldIndex As Integer, ByVal StartItem As Integer, ByVal EndItem As Integer) As String
            ' Owner is the second element here, right after ListName, whereas the other by-owner
            ' calls put their SalesOwners string last. Only this blocking form exists for the
            ' operation in this class.
            Dim results() As Object = Me.Invoke("Items_View_ByOwner", New Object() {ListName, Owner, ItemType, SortFieldIndex, StartItem, EndItem})
            ' The String reply is returned as given, like the one from Items_View.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' ItemType is a Short here and goes out as xs:short, not xs:int. The reply is a Long,
        ''' converted from the first result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Item_RowNumber", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Item_RowNumber(ByVal ListName As String, ByVal ItemType As Short, ByVal SortFieldIndex As Integer, ByVal ItemID As String) As Long
            ' Four arguments in the order ListName, ItemType, SortFieldIndex, ItemID. A caller
            ' holding an Integer item type needs a narrowing conversion to pass it, which
            ' overflows for values outside the Short range.
            Dim results() As Object = Me.Invoke("Item_RowNumber", New Object() {ListName, ItemType, SortFieldIndex, ItemID})
            Return CType(results(0),Long)
        End Function
        
        Public Function BeginItem_RowNumber(ByVal ListName As String, ByVal ItemType As Short, ByVal SortFieldIndex As Integer, ByVal ItemID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Item_RowNumber", New Object() {ListName, ItemType, SortFieldIndex, ItemID}, callback, asyncState)
        End Function
        
        Public Function EndItem_RowNumber(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' EndInvoke rethrows any failure first; otherwise the first element is unboxed to
            ' Long.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Item_RowNumberAsync(ByVal ListName As String, ByVal ItemType As Short, ByVal SortFieldIndex As Integer, ByVal ItemID As String)
            Me.Item_RowNumberAsync(ListName, ItemType, SortFieldIndex, ItemID, Nothing)
        End Sub
        
        Public Overloads Sub Item_RowNumberAsync(ByVal ListName As String, ByVal ItemType As Short, ByVal SortFieldIndex As Integer, ByVal ItemID As String, ByVal userState As Object)
            If (Me.Item_RowNumberOperationCompleted Is Nothing) Then
                Me.Item_RowNumberOperationCompleted = AddressOf Me.OnItem_RowNumberOperationCompleted
            End If
            ' The array holds the Short as given, so the request is serialized with the short type
            ' in both the blocking and the event-based form.
            Me.InvokeAsync("Item_RowNumber", New Object() {ListName, ItemType, SortFieldIndex, ItemID}, Me.Item_RowNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnItem_RowNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.Item_RowNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Item_RowNumberCompleted(Me, New Item_RowNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Decimal built from the reply, taking ListName, a Short ItemType and an Integer
        ''' FieldIndex.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://minonix.net/wheelhouse/Sum", RequestNamespace:="http://minonix.net/wheelhouse/", ResponseNamespace:="http://minonix.net/wheelhouse/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sum(ByVal ListName As String, ByVal ItemType As Short, ByVal FieldIndex As Integer) As Decimal
            ' The reply is xs:decimal, deserialized to Decimal and unboxed by CType, so no
            ' floating-point rounding is added on this side.
            Dim results() As Object = Me.Invoke("Sum", New Object() {ListName, ItemType, FieldIndex})
            Return CType(results(0),Decimal)
        End Function
        
        Public Function BeginSum(ByVal ListName As String, ByVal ItemType As Short, ByVal FieldIndex As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Sum", New Object() {ListName, ItemType, FieldIndex}, callback, asyncState)
        End Function
        
        Public Function EndSum(ByVal asyncResult As System.IAsyncResult) As Decimal
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Decimal)
        End Function
        
        Public Overloads Sub SumAsync(ByVal ListName As String, ByVal ItemType As Short, ByVal FieldIndex As Integer)
            Me.SumAsync(ListName, ItemType, FieldIndex, Nothing)
        End Sub
        
        Public Overloads Sub SumAsync(ByVal ListName As String, ByVal ItemType As Short, ByVal FieldIndex As Integer, ByVal userState As Object)
            If (Me.SumOperationCompleted Is Nothing) Then
                Me.SumOperationCompleted = AddressOf Me.OnSumOperationCompleted
            End If
            ' The Decimal result reaches handlers only through SumCompletedEventArgs, built from
            ' the same results array.
            Me.InvokeAsync("Sum", New Object() {ListName, ItemType, FieldIndex}, Me.SumOperationCompleted, userState)
        End Sub
        
        Private Sub OnSumOperationCompleted(ByVal arg As Object)
            If (Not (Me.SumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SumCompleted(Me, New SumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending event-based call started with this userState. Its Completed event is
        ''' then raised with Cancelled set to True. This has no effect on Begin/End calls, which do
        ''' not register a user state.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local: it must name the host localhost, compared
        ''' without regard to case, and use a port of 1024 or above. Example: localhost on port 8080
        ''' gives True, while localhost on port 80 and any other host on port 8080 give False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL, or the String.Empty instance itself, returns False without parsing.
            ' Any other text goes to System.Uri and must be an absolute URI, or a
            ' UriFormatException propagates to the constructor or Url setter that called this.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' When the URL names no port, Uri.Port reports the scheme's default port, such as 80
            ' for http and 443 for https. Both are below 1024, so the result is False in those
            ' cases.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must hold. A loopback address written as an IP number does not match the
            ' host name localhost and counts as non-local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
