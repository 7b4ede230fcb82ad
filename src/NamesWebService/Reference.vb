Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NamesWebService
    
    ''' <summary>
    ''' SOAP client for the service binding named in the attribute, built on SoapHttpClientProtocol,
    ''' which does all serialization and HTTP work; this class only supplies operation names,
    ''' argument arrays and result casts. DebuggerStepThrough makes the debugger step over these
    ''' members rather than into them, and DesignerCategory("code") makes the designer open the
    ''' class as code. The base class resolves each operation by looking up the proxy method with
    ''' the given name and reading its SoapDocumentMethod attribute, so the string passed to Invoke
    ''' must keep matching a method name declared here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="NamesPublicWebServiceSoap", [Namespace]:="http://www.landcareresearch.co.nz/NamesPubli" & _ 
        "cWebService/NamesPublicWebService")>  _
    Public Class NamesPublicWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion callback for GetNameByKeyAsync. It stays Nothing until the first
        ''' event-based call, is then bound to OnGetNameByKeyOperationCompleted, and is reused for
        ''' every later call on this instance. Each operation below has a field of the same kind,
        ''' used the same way.
        ''' </summary>
        Private GetNameByKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for GetNameByFullNameAsync, created on first use and then reused.
        ''' </summary>
        Private GetNameByFullNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for RegisterUsageAsync, created on first use and then reused.
        ''' </summary>
        Private RegisterUsageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for IsAliveAsync, created on first use and then reused.
        ''' </summary>
        Private IsAliveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for LoginAsync, created on first use and then reused.
        ''' </summary>
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSearchableCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSearchableFieldsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for SelectRecordDataSetAsync. Like the other fields in this block, it is
        ''' shared by every pending call of that operation on this instance; the userState passed
        ''' with each call tells the calls apart.
        ''' </summary>
        Private SelectRecordDataSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectRecordKeysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectRecordCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchCategoryDataSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchCategoryCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SearchCategoryKeysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectParentOfRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectChildrenOfRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for SelectChangedRecordsAsync, created on first use and then reused.
        ''' </summary>
        Private SelectChangedRecordsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectAllRecordsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectAllRecordsCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectNewRecordsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectDeprecatedRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached callback for SetScopeAsync. That operation returns no value, so its handler
        ''' builds plain AsyncCompletedEventArgs.
        ''' </summary>
        Private SetScopeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectDataSourcesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectRanksOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectBioStatusOriginsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectBioStatusOccurrencesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectBioStatusRegionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectBioStatusSchemasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelectSupportedSchemasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the caller has chosen UseDefaultCredentials. False means the credential
        ''' setting was made automatically for a localhost endpoint and may be undone by the Url
        ''' setter; True means the Url setter leaves credentials alone. As a Boolean field it starts
        ''' False, and the constructor relies on that while it assigns Url.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' Lets SoapHttpClientProtocol set up its defaults before the endpoint and credentials
            ' are changed below.
            MyBase.New
            ' Goes through the shadowed Url setter, not straight to the base. Because the flag is
            ' still False at this point, the setter's first test is made against whatever URL the
            ' base holds; it changes credentials only if that URL was a localhost one.
            Me.Url = Global.WeedsWebServiceSample.My.MySettings.Default.WeedsWebServiceSample_NamesWebService_NamesPublicWebService
            ' Picks the credential policy from the configured endpoint. For example, a URL on host
            ' localhost with port 8080 passes the test because 8080 >= 1024, while one on port 80
            ' fails it and falls to the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment passes through the shadowed UseDefaultCredentials setter, which
                ' sets the flag to True as a side effect. That is why the next line must follow
                ' it.
                Me.UseDefaultCredentials = true
                ' Undoes the setter's side effect so the setting counts as automatic. A later move
                ' of Url to a non-local host can then turn default credentials off again. Swapping
                ' this line with the one above would leave the flag True and lock the credentials
                ' on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set at once, so later Url changes never
                ' touch UseDefaultCredentials, even if the URL later moves to localhost.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also reset credentials that were
        ''' set automatically. Code that holds this object through a base-class reference calls the
        ''' base property directly and skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reading involves no extra logic; the value is whatever the base currently holds.
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, the caller never
                ' set credentials, and the new endpoint is not local. Trace: the constructor
                ' loaded a localhost URL on port 8080 and the flag is False, then Url is set to a
                ' host other than localhost, so the test passes and credentials are turned off.
                ' Because AndAlso short-circuits, the new value is parsed only when the first two
                ' conditions hold; a malformed or relative value then throws UriFormatException
                ' from the Uri constructor, before the base URL changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, because the shadowed setter would set the
                    ' flag to True and mark this automatic reset as a caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored after the credential check, because that check has to compare the old
                ' base URL with the new value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller is recorded in the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Applies the value first; the flag change below has no effect on the base
                ' property.
                MyBase.UseDefaultCredentials = value
                ' From now on the Url setter leaves credentials alone, even if the caller assigned
                ' the same value that was already in effect.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetNameByKeyCompleted As GetNameByKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNameByFullNameCompleted As GetNameByFullNameCompletedEventHandler
        
        '''<remarks/>
        Public Event RegisterUsageCompleted As RegisterUsageCompletedEventHandler
        
        '''<remarks/>
        Public Event IsAliveCompleted As IsAliveCompletedEventHandler
        
        '''<remarks/>
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSearchableCategoriesCompleted As GetSearchableCategoriesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSearchableFieldsCompleted As GetSearchableFieldsCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectRecordDataSetCompleted As SelectRecordDataSetCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectRecordKeysCompleted As SelectRecordKeysCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectRecordCountCompleted As SelectRecordCountCompletedEventHandler
        
        '''<remarks/>
        Public Event SearchCategoryDataSetCompleted As SearchCategoryDataSetCompletedEventHandler
        
        '''<remarks/>
        Public Event SearchCategoryCountCompleted As SearchCategoryCountCompletedEventHandler
        
        '''<remarks/>
        Public Event SearchCategoryKeysCompleted As SearchCategoryKeysCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectParentOfRecordCompleted As SelectParentOfRecordCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectChildrenOfRecordCompleted As SelectChildrenOfRecordCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectChangedRecordsCompleted As SelectChangedRecordsCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectAllRecordsCompleted As SelectAllRecordsCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectAllRecordsCountCompleted As SelectAllRecordsCountCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectNewRecordsCompleted As SelectNewRecordsCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectDeprecatedRecordCompleted As SelectDeprecatedRecordCompletedEventHandler
        
        '''<remarks/>
        Public Event SetScopeCompleted As SetScopeCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectDataSourcesCompleted As SelectDataSourcesCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectRanksCompleted As SelectRanksCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectBioStatusOriginsCompleted As SelectBioStatusOriginsCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectBioStatusOccurrencesCompleted As SelectBioStatusOccurrencesCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectBioStatusRegionsCompleted As SelectBioStatusRegionsCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectBioStatusSchemasCompleted As SelectBioStatusSchemasCompletedEventHandler
        
        '''<remarks/>
        Public Event SelectSupportedSchemasCompleted As SelectSupportedSchemasCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Get"& _ 
            "NameByKey", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNameByKey(ByVal key As String) As System.Xml.XmlNode
            ' Blocking call. The name must match this method's name so the base can find its SOAP
            ' attribute, and the array must list arguments in declared parameter order; here it
            ' holds one element, the key. A SOAP fault from the service surfaces as a
            ' SoapException thrown from Invoke.
            Dim results() As Object = Me.Invoke("GetNameByKey", New Object() {key})
            ' The first result element is the response body as an XmlNode, which the caller must
            ' navigate itself; no typed object is built here. A Nothing element passes through the
            ' cast as Nothing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetNameByKey(ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The callback, which may be Nothing, runs
            ' when the call finishes, and asyncState is returned through IAsyncResult.AsyncState.
            ' EndGetNameByKey must be called with the returned object to collect the result.
            Return Me.BeginInvoke("GetNameByKey", New Object() {key}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetNameByKey(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Blocks until the call started by BeginGetNameByKey completes, then rethrows any
            ' error from that call here, so failures surface on End rather than on Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as in the blocking version: element 0 carries the XmlNode result.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNameByKeyAsync(ByVal key As String)
            ' Convenience overload with no user state, so completion events from calls made this
            ' way cannot be told apart by UserState.
            Me.GetNameByKeyAsync(key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNameByKeyAsync(ByVal key As String, ByVal userState As Object)
            ' Creates the callback delegate only on the first event-based call, so the instance
            ' does not build a new delegate each time.
            If (Me.GetNameByKeyOperationCompleted Is Nothing) Then
                ' Binds the cache to this instance's handler. The base class later invokes it with
                ' an InvokeCompletedEventArgs.
                Me.GetNameByKeyOperationCompleted = AddressOf Me.OnGetNameByKeyOperationCompleted
            End If
            ' Returns immediately. When the response arrives, the base class calls the cached
            ' callback; under the event-based async pattern the call is posted through the
            ' synchronization context that was current when this method ran, so a call made on a
            ' UI thread completes on that thread. userState is passed through unchanged and
            ' identifies this call to CancelAsync.
            Me.InvokeAsync("GetNameByKey", New Object() {key}, Me.GetNameByKeyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridge between the base class's generic completion callback and the typed
        ''' GetNameByKeyCompleted event. Its argument is typed Object only because
        ''' SendOrPostCallback requires that signature.
        ''' </summary>
        Private Sub OnGetNameByKeyOperationCompleted(ByVal arg As Object)
            ' GetNameByKeyCompletedEvent is the hidden delegate field that VB creates for the
            ' event; it is Nothing when no handler is attached. In that case nothing is cast or
            ' built, and the result is dropped silently.
            If (Not (Me.GetNameByKeyCompletedEvent) Is Nothing) Then
                ' The cast always succeeds here, because the base class is the only caller and it
                ' passes InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the whole Results array, plus Error, Cancelled and UserState, to the
                ' typed event arguments. Handlers should look at Error and Cancelled before
                ' reading any result, since a failed or cancelled call has no usable value.
                RaiseEvent GetNameByKeyCompleted(Me, New GetNameByKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Get"& _ 
            "NameByFullName", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNameByFullName(ByVal name As String) As System.Xml.XmlNode
            ' The request element carries a single string, the full name, in the position the
            ' service expects.
            Dim results() As Object = Me.Invoke("GetNameByFullName", New Object() {name})
            ' Returns the response fragment as an XmlNode, in the same form as GetNameByKey.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginGetNameByFullName(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start; collect the outcome with EndGetNameByFullName and this
            ' IAsyncResult.
            Return Me.BeginInvoke("GetNameByFullName", New Object() {name}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetNameByFullName(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits for completion and rethrows any error raised by the remote call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNameByFullNameAsync(ByVal name As String)
            ' Passes Nothing as userState, so handlers receive Nothing in UserState.
            Me.GetNameByFullNameAsync(name, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNameByFullNameAsync(ByVal name As String, ByVal userState As Object)
            ' Lazy creation of the cached callback, shared by every GetNameByFullNameAsync call on
            ' this instance.
            If (Me.GetNameByFullNameOperationCompleted Is Nothing) Then
                Me.GetNameByFullNameOperationCompleted = AddressOf Me.OnGetNameByFullNameOperationCompleted
            End If
            ' Queues the request. The result comes back only through GetNameByFullNameCompleted,
            ' and is lost if no handler is attached by the time the call finishes.
            Me.InvokeAsync("GetNameByFullName", New Object() {name}, Me.GetNameByFullNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base completion data into GetNameByFullNameCompletedEventArgs and raises the
        ''' event.
        ''' </summary>
        Private Sub OnGetNameByFullNameOperationCompleted(ByVal arg As Object)
            ' Skips all work when nobody listens to GetNameByFullNameCompleted.
            If (Not (Me.GetNameByFullNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded as they are; the results array is
                ' handed over unopened.
                RaiseEvent GetNameByFullNameCompleted(Me, New GetNameByFullNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Reg"& _ 
            "isterUsage", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterUsage(ByVal organisation As String, ByVal organisationURL As String, ByVal user As String, ByVal contactEmail As String, ByVal consumedWebSerivceURL As String) As Boolean
            ' Five string arguments in this exact order. The compiler cannot catch two of them
            ' being swapped, since they share a type, so the order here must follow the service's
            ' parameter order. Nothing values are sent as they are, with no checks in this class.
            Dim results() As Object = Me.Invoke("RegisterUsage", New Object() {organisation, organisationURL, user, contactEmail, consumedWebSerivceURL})
            ' The first result element is cast to Boolean. With Option Strict Off this is a
            ' runtime conversion; a Nothing element would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginRegisterUsage(ByVal organisation As String, ByVal organisationURL As String, ByVal user As String, ByVal contactEmail As String, ByVal consumedWebSerivceURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array must stay identical in content and order to the one used by the
            ' blocking RegisterUsage; only the callback and state are added.
            Return Me.BeginInvoke("RegisterUsage", New Object() {organisation, organisationURL, user, contactEmail, consumedWebSerivceURL}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndRegisterUsage(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Collects the outcome of BeginRegisterUsage; any exception from the remote call is
            ' thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same Boolean conversion as the blocking method.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterUsageAsync(ByVal organisation As String, ByVal organisationURL As String, ByVal user As String, ByVal contactEmail As String, ByVal consumedWebSerivceURL As String)
            ' Forwards all five strings and a Nothing user state to the full overload.
            Me.RegisterUsageAsync(organisation, organisationURL, user, contactEmail, consumedWebSerivceURL, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterUsageAsync(ByVal organisation As String, ByVal organisationURL As String, ByVal user As String, ByVal contactEmail As String, ByVal consumedWebSerivceURL As String, ByVal userState As Object)
            ' The cached callback for this operation is created once and then reused.
            If (Me.RegisterUsageOperationCompleted Is Nothing) Then
                Me.RegisterUsageOperationCompleted = AddressOf Me.OnRegisterUsageOperationCompleted
            End If
            ' Completion is delivered through RegisterUsageCompleted with the userState given
            ' here.
            Me.InvokeAsync("RegisterUsage", New Object() {organisation, organisationURL, user, contactEmail, consumedWebSerivceURL}, Me.RegisterUsageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for RegisterUsage; it runs once for each finished RegisterUsageAsync
        ''' call.
        ''' </summary>
        Private Sub OnRegisterUsageOperationCompleted(ByVal arg As Object)
            ' No allocation happens when RegisterUsageCompleted has no subscribers.
            If (Not (Me.RegisterUsageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result stays inside the Results array passed to
                ' RegisterUsageCompletedEventArgs.
                RaiseEvent RegisterUsageCompleted(Me, New RegisterUsageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/IsA"& _ 
            "live", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsAlive() As Boolean
            ' New Object(-1) {} is a zero-length array, because the operation takes no parameters;
            ' passing Nothing instead of an empty array would not match the parameterless
            ' signature.
            Dim results() As Object = Me.Invoke("IsAlive", New Object(-1) {})
            ' The Boolean result of the liveness probe. A transport failure is not reported as
            ' False: it is thrown as an exception from Invoke.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginIsAlive(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Parameterless asynchronous start; it still sends the empty argument array rather
            ' than Nothing.
            Return Me.BeginInvoke("IsAlive", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndIsAlive(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows any communication failure, so a caller that treats an exception as "not
            ' alive" must catch it around this call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads element 0 as Boolean, as in the blocking form.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsAliveAsync()
            ' Shorthand that passes Nothing as user state.
            Me.IsAliveAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsAliveAsync(ByVal userState As Object)
            ' Callback creation is deferred until the first IsAliveAsync call.
            If (Me.IsAliveOperationCompleted Is Nothing) Then
                Me.IsAliveOperationCompleted = AddressOf Me.OnIsAliveOperationCompleted
            End If
            ' The empty array and cached callback go to the base class; completion arrives through
            ' IsAliveCompleted.
            Me.InvokeAsync("IsAlive", New Object(-1) {}, Me.IsAliveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for IsAlive.
        ''' </summary>
        Private Sub OnIsAliveOperationCompleted(ByVal arg As Object)
            ' Exits early when IsAliveCompleted has no handler.
            If (Not (Me.IsAliveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error first, because a failed probe has no Boolean result
                ' to read.
                RaiseEvent IsAliveCompleted(Me, New IsAliveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Log"& _ 
            "in", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal userName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal hashedPassword() As Byte) As Boolean
            ' The array holds two elements, the user name and the byte array. The XmlElement
            ' attribute on hashedPassword in this method's signature makes the base class send the
            ' bytes as base64 text. BeginLogin and LoginAsync use the same operation name, so they
            ' are serialized with this method's attributes too. This class does no hashing; the
            ' caller must pass bytes in the form the service expects.
            Dim results() As Object = Me.Invoke("Login", New Object() {userName, hashedPassword})
            ' Boolean outcome of the login call. A Nothing byte array is passed through unchanged,
            ' and what the service answers in that case is decided remotely.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginLogin(ByVal userName As String, ByVal hashedPassword() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same two-element array as the blocking Login.
            Return Me.BeginInvoke("Login", New Object() {userName, hashedPassword}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndLogin(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for the BeginLogin call and rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Boolean conversion of element 0, the same as in Login.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LoginAsync(ByVal userName As String, ByVal hashedPassword() As Byte)
            ' Delegates to the three-argument overload with a Nothing user state.
            Me.LoginAsync(userName, hashedPassword, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LoginAsync(ByVal userName As String, ByVal hashedPassword() As Byte, ByVal userState As Object)
            ' Creates the Login callback once per instance.
            If (Me.LoginOperationCompleted Is Nothing) Then
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            ' Result delivery goes through LoginCompleted; nothing is returned from this call.
            Me.InvokeAsync("Login", New Object() {userName, hashedPassword}, Me.LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for Login.
        ''' </summary>
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            ' Returns without building event arguments when LoginCompleted has no handler.
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result stays in Results, to be read through LoginCompletedEventArgs.
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Get"& _ 
            "SearchableCategories", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSearchableCategories() As String()
            ' No parameters, so the array is empty; the result is a string array.
            Dim results() As Object = Me.Invoke("GetSearchableCategories", New Object(-1) {})
            ' Casts element 0 to String(). If the element is Nothing, callers get Nothing, not an
            ' empty array, so code that loops over the result should check for Nothing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginGetSearchableCategories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the parameterless call without blocking.
            Return Me.BeginInvoke("GetSearchableCategories", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSearchableCategories(ByVal asyncResult As System.IAsyncResult) As String()
            ' Completes the call and rethrows any remote error.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same String() cast, with the same possible Nothing result.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSearchableCategoriesAsync()
            ' Forwards with Nothing as user state.
            Me.GetSearchableCategoriesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSearchableCategoriesAsync(ByVal userState As Object)
            ' Lazy creation of the callback for this operation.
            If (Me.GetSearchableCategoriesOperationCompleted Is Nothing) Then
                Me.GetSearchableCategoriesOperationCompleted = AddressOf Me.OnGetSearchableCategoriesOperationCompleted
            End If
            ' Queues the request; the outcome is raised through GetSearchableCategoriesCompleted.
            Me.InvokeAsync("GetSearchableCategories", New Object(-1) {}, Me.GetSearchableCategoriesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for GetSearchableCategories.
        ''' </summary>
        Private Sub OnGetSearchableCategoriesOperationCompleted(ByVal arg As Object)
            ' Does nothing if GetSearchableCategoriesCompleted has no handler.
            If (Not (Me.GetSearchableCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data in GetSearchableCategoriesCompletedEventArgs.
                RaiseEvent GetSearchableCategoriesCompleted(Me, New GetSearchableCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Get"& _ 
            "SearchableFields", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSearchableFields(ByVal category As String) As String()
            ' Takes a single category string; the returned strings are the field names the service
            ' reports for that category. No check here ties the argument to the values returned by
            ' GetSearchableCategories.
            Dim results() As Object = Me.Invoke("GetSearchableFields", New Object() {category})
            ' String array from element 0; it may be Nothing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginGetSearchableFields(ByVal category As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start with the same one-element array.
            Return Me.BeginInvoke("GetSearchableFields", New Object() {category}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSearchableFields(ByVal asyncResult As System.IAsyncResult) As String()
            ' Blocks until the BeginGetSearchableFields call finishes, then rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as the blocking form.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSearchableFieldsAsync(ByVal category As String)
            ' Forwards the category with no user state.
            Me.GetSearchableFieldsAsync(category, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSearchableFieldsAsync(ByVal category As String, ByVal userState As Object)
            ' First event-based call for this operation creates the cached callback.
            If (Me.GetSearchableFieldsOperationCompleted Is Nothing) Then
                Me.GetSearchableFieldsOperationCompleted = AddressOf Me.OnGetSearchableFieldsOperationCompleted
            End If
            ' The category is sent in a one-element array; the result arrives through
            ' GetSearchableFieldsCompleted.
            Me.InvokeAsync("GetSearchableFields", New Object() {category}, Me.GetSearchableFieldsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for GetSearchableFields.
        ''' </summary>
        Private Sub OnGetSearchableFieldsOperationCompleted(ByVal arg As Object)
            ' No subscribers means no work is done.
            If (Not (Me.GetSearchableFieldsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancellation flag and user state.
                RaiseEvent GetSearchableFieldsCompleted(Me, New GetSearchableFieldsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctRecordDataSet", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectRecordDataSet(ByVal category As String, ByVal field As String, ByVal key As String) As System.Xml.XmlNode
            ' Three strings in order: category, field, key. For example, arguments "C", "F", "K"
            ' produce the array {"C", "F", "K"}, and swapping field and key would still compile.
            Dim results() As Object = Me.Invoke("SelectRecordDataSet", New Object() {category, field, key})
            ' The result is an XmlNode built from the response body.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectRecordDataSet(ByVal category As String, ByVal field As String, ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three-element array, sent asynchronously.
            Return Me.BeginInvoke("SelectRecordDataSet", New Object() {category, field, key}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectRecordDataSet(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Collects the XmlNode once the call started by BeginSelectRecordDataSet has finished.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Cast of element 0 to XmlNode; a Nothing element stays Nothing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectRecordDataSetAsync(ByVal category As String, ByVal field As String, ByVal key As String)
            ' Adds a Nothing user state and forwards.
            Me.SelectRecordDataSetAsync(category, field, key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectRecordDataSetAsync(ByVal category As String, ByVal field As String, ByVal key As String, ByVal userState As Object)
            ' Creates the cached callback on first use.
            If (Me.SelectRecordDataSetOperationCompleted Is Nothing) Then
                Me.SelectRecordDataSetOperationCompleted = AddressOf Me.OnSelectRecordDataSetOperationCompleted
            End If
            ' Sends category, field and key; completion goes to SelectRecordDataSetCompleted.
            Me.InvokeAsync("SelectRecordDataSet", New Object() {category, field, key}, Me.SelectRecordDataSetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectRecordDataSet.
        ''' </summary>
        Private Sub OnSelectRecordDataSetOperationCompleted(ByVal arg As Object)
            ' Returns early without listeners.
            If (Not (Me.SelectRecordDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results reach the handler unopened, inside
                ' SelectRecordDataSetCompletedEventArgs.
                RaiseEvent SelectRecordDataSetCompleted(Me, New SelectRecordDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctRecordKeys", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectRecordKeys(ByVal category As String, ByVal field As String, ByVal key As String) As String()
            ' Takes the same three arguments as SelectRecordDataSet, but the result is cast to a
            ' string array instead of an XML node.
            Dim results() As Object = Me.Invoke("SelectRecordKeys", New Object() {category, field, key})
            ' Element 0 as String(), possibly Nothing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectRecordKeys(ByVal category As String, ByVal field As String, ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form with the same argument order.
            Return Me.BeginInvoke("SelectRecordKeys", New Object() {category, field, key}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectRecordKeys(ByVal asyncResult As System.IAsyncResult) As String()
            ' Waits for the call and rethrows errors from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same String() cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectRecordKeysAsync(ByVal category As String, ByVal field As String, ByVal key As String)
            ' Forwards with no user state.
            Me.SelectRecordKeysAsync(category, field, key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectRecordKeysAsync(ByVal category As String, ByVal field As String, ByVal key As String, ByVal userState As Object)
            ' Lazily binds the completion handler.
            If (Me.SelectRecordKeysOperationCompleted Is Nothing) Then
                Me.SelectRecordKeysOperationCompleted = AddressOf Me.OnSelectRecordKeysOperationCompleted
            End If
            ' Result delivered through SelectRecordKeysCompleted.
            Me.InvokeAsync("SelectRecordKeys", New Object() {category, field, key}, Me.SelectRecordKeysOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectRecordKeys.
        ''' </summary>
        Private Sub OnSelectRecordKeysOperationCompleted(ByVal arg As Object)
            ' Skipped when unobserved.
            If (Not (Me.SelectRecordKeysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps completion data in SelectRecordKeysCompletedEventArgs.
                RaiseEvent SelectRecordKeysCompleted(Me, New SelectRecordKeysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctRecordCount", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectRecordCount(ByVal category As String, ByVal field As String, ByVal key As String) As Long
            ' Same three arguments as the other record lookups; the result is a count.
            Dim results() As Object = Me.Invoke("SelectRecordCount", New Object() {category, field, key})
            ' Converts element 0 to Long. Note that SelectAllRecordsCount returns Integer instead,
            ' so the two count methods are not interchangeable without a conversion. A Nothing
            ' element would convert to 0.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectRecordCount(ByVal category As String, ByVal field As String, ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form with the same argument array.
            Return Me.BeginInvoke("SelectRecordCount", New Object() {category, field, key}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectRecordCount(ByVal asyncResult As System.IAsyncResult) As Long
            ' Completes the call; any exception surfaces here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Long conversion, the same as in the blocking form.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectRecordCountAsync(ByVal category As String, ByVal field As String, ByVal key As String)
            ' Forwards with a Nothing user state.
            Me.SelectRecordCountAsync(category, field, key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectRecordCountAsync(ByVal category As String, ByVal field As String, ByVal key As String, ByVal userState As Object)
            ' Creates the callback once for this operation.
            If (Me.SelectRecordCountOperationCompleted Is Nothing) Then
                Me.SelectRecordCountOperationCompleted = AddressOf Me.OnSelectRecordCountOperationCompleted
            End If
            ' Outcome delivered through SelectRecordCountCompleted.
            Me.InvokeAsync("SelectRecordCount", New Object() {category, field, key}, Me.SelectRecordCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectRecordCount.
        ''' </summary>
        Private Sub OnSelectRecordCountOperationCompleted(ByVal arg As Object)
            ' No listeners, no work.
            If (Not (Me.SelectRecordCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the count inside Results to the typed arguments.
                RaiseEvent SelectRecordCountCompleted(Me, New SelectRecordCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sear"& _ 
            "chCategoryDataSet", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchCategoryDataSet(ByVal category As String, ByVal settings() As SearchSetting) As System.Xml.XmlNode
            ' The settings array travels as a single element of the argument array, so the
            ' argument array always has two elements whatever the number of settings. For example,
            ' three SearchSetting entries still give {category, settingsArray}. A Nothing settings
            ' array is sent as Nothing.
            Dim results() As Object = Me.Invoke("SearchCategoryDataSet", New Object() {category, settings})
            ' The search result comes back as an XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchCategoryDataSet(ByVal category As String, ByVal settings() As SearchSetting, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form; the caller must not change the settings array before the request
            ' has been serialized.
            Return Me.BeginInvoke("SearchCategoryDataSet", New Object() {category, settings}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchCategoryDataSet(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Completes the search and rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 cast to XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchCategoryDataSetAsync(ByVal category As String, ByVal settings() As SearchSetting)
            ' Forwards category and settings with no user state.
            Me.SearchCategoryDataSetAsync(category, settings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchCategoryDataSetAsync(ByVal category As String, ByVal settings() As SearchSetting, ByVal userState As Object)
            ' Lazy callback creation for this search.
            If (Me.SearchCategoryDataSetOperationCompleted Is Nothing) Then
                Me.SearchCategoryDataSetOperationCompleted = AddressOf Me.OnSearchCategoryDataSetOperationCompleted
            End If
            ' Queues the search; the result arrives through SearchCategoryDataSetCompleted.
            Me.InvokeAsync("SearchCategoryDataSet", New Object() {category, settings}, Me.SearchCategoryDataSetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SearchCategoryDataSet.
        ''' </summary>
        Private Sub OnSearchCategoryDataSetOperationCompleted(ByVal arg As Object)
            ' Returns at once when no handler is attached.
            If (Not (Me.SearchCategoryDataSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards all completion data to the typed arguments.
                RaiseEvent SearchCategoryDataSetCompleted(Me, New SearchCategoryDataSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sear"& _ 
            "chCategoryCount", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchCategoryCount(ByVal category As String, ByVal settings() As SearchSetting) As Long
            ' Same two arguments as the data-set search, but only the number of matches is
            ' returned.
            Dim results() As Object = Me.Invoke("SearchCategoryCount", New Object() {category, settings})
            ' Long conversion of element 0.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Function BeginSearchCategoryCount(ByVal category As String, ByVal settings() As SearchSetting, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous count request.
            Return Me.BeginInvoke("SearchCategoryCount", New Object() {category, settings}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchCategoryCount(ByVal asyncResult As System.IAsyncResult) As Long
            ' Waits for the result and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same Long conversion.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchCategoryCountAsync(ByVal category As String, ByVal settings() As SearchSetting)
            ' Forwards with Nothing as user state.
            Me.SearchCategoryCountAsync(category, settings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchCategoryCountAsync(ByVal category As String, ByVal settings() As SearchSetting, ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.SearchCategoryCountOperationCompleted Is Nothing) Then
                Me.SearchCategoryCountOperationCompleted = AddressOf Me.OnSearchCategoryCountOperationCompleted
            End If
            ' Count delivered through SearchCategoryCountCompleted.
            Me.InvokeAsync("SearchCategoryCount", New Object() {category, settings}, Me.SearchCategoryCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SearchCategoryCount.
        ''' </summary>
        Private Sub OnSearchCategoryCountOperationCompleted(ByVal arg As Object)
            ' Skipped without subscribers.
            If (Not (Me.SearchCategoryCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the count and status in SearchCategoryCountCompletedEventArgs.
                RaiseEvent SearchCategoryCountCompleted(Me, New SearchCategoryCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sear"& _ 
            "chCategoryKeys", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchCategoryKeys(ByVal category As String, ByVal settings() As SearchSetting) As String()
            ' Same search arguments, returning the matching keys as strings.
            Dim results() As Object = Me.Invoke("SearchCategoryKeys", New Object() {category, settings})
            ' String array from element 0, possibly Nothing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSearchCategoryKeys(ByVal category As String, ByVal settings() As SearchSetting, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking key search.
            Return Me.BeginInvoke("SearchCategoryKeys", New Object() {category, settings}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSearchCategoryKeys(ByVal asyncResult As System.IAsyncResult) As String()
            ' Collects the keys and rethrows failures.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same String() cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SearchCategoryKeysAsync(ByVal category As String, ByVal settings() As SearchSetting)
            ' Forwards with no user state.
            Me.SearchCategoryKeysAsync(category, settings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SearchCategoryKeysAsync(ByVal category As String, ByVal settings() As SearchSetting, ByVal userState As Object)
            ' Lazy callback for key searches.
            If (Me.SearchCategoryKeysOperationCompleted Is Nothing) Then
                Me.SearchCategoryKeysOperationCompleted = AddressOf Me.OnSearchCategoryKeysOperationCompleted
            End If
            ' Result through SearchCategoryKeysCompleted.
            Me.InvokeAsync("SearchCategoryKeys", New Object() {category, settings}, Me.SearchCategoryKeysOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SearchCategoryKeys.
        ''' </summary>
        Private Sub OnSearchCategoryKeysOperationCompleted(ByVal arg As Object)
            ' Early exit without handlers.
            If (Not (Me.SearchCategoryKeysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes completion data to SearchCategoryKeysCompletedEventArgs.
                RaiseEvent SearchCategoryKeysCompleted(Me, New SearchCategoryKeysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctParentOfRecord", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectParentOfRecord(ByVal category As String, ByVal key As String) As System.Xml.XmlNode
            ' Two arguments, category then key; the response is an XML fragment.
            Dim results() As Object = Me.Invoke("SelectParentOfRecord", New Object() {category, key})
            ' XmlNode from element 0.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectParentOfRecord(ByVal category As String, ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form with the same pair of arguments.
            Return Me.BeginInvoke("SelectParentOfRecord", New Object() {category, key}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectParentOfRecord(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Finishes the call and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same XmlNode cast.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectParentOfRecordAsync(ByVal category As String, ByVal key As String)
            ' Adds a Nothing user state.
            Me.SelectParentOfRecordAsync(category, key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectParentOfRecordAsync(ByVal category As String, ByVal key As String, ByVal userState As Object)
            ' Creates the callback once.
            If (Me.SelectParentOfRecordOperationCompleted Is Nothing) Then
                Me.SelectParentOfRecordOperationCompleted = AddressOf Me.OnSelectParentOfRecordOperationCompleted
            End If
            ' Delivered through SelectParentOfRecordCompleted.
            Me.InvokeAsync("SelectParentOfRecord", New Object() {category, key}, Me.SelectParentOfRecordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectParentOfRecord.
        ''' </summary>
        Private Sub OnSelectParentOfRecordOperationCompleted(ByVal arg As Object)
            ' Does nothing when unobserved.
            If (Not (Me.SelectParentOfRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results and status.
                RaiseEvent SelectParentOfRecordCompleted(Me, New SelectParentOfRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctChildrenOfRecord", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectChildrenOfRecord(ByVal category As String, ByVal key As String) As System.Xml.XmlNode
            ' Same argument shape as SelectParentOfRecord; only the operation name differs, so
            ' mixing up the two strings would call the other operation without any compile error.
            Dim results() As Object = Me.Invoke("SelectChildrenOfRecord", New Object() {category, key})
            ' XmlNode from element 0.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectChildrenOfRecord(ByVal category As String, ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form.
            Return Me.BeginInvoke("SelectChildrenOfRecord", New Object() {category, key}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectChildrenOfRecord(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Completes the call and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as the blocking form.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectChildrenOfRecordAsync(ByVal category As String, ByVal key As String)
            ' Forwards with no user state.
            Me.SelectChildrenOfRecordAsync(category, key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectChildrenOfRecordAsync(ByVal category As String, ByVal key As String, ByVal userState As Object)
            ' Lazy callback creation.
            If (Me.SelectChildrenOfRecordOperationCompleted Is Nothing) Then
                Me.SelectChildrenOfRecordOperationCompleted = AddressOf Me.OnSelectChildrenOfRecordOperationCompleted
            End If
            ' Result via SelectChildrenOfRecordCompleted.
            Me.InvokeAsync("SelectChildrenOfRecord", New Object() {category, key}, Me.SelectChildrenOfRecordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectChildrenOfRecord.
        ''' </summary>
        Private Sub OnSelectChildrenOfRecordOperationCompleted(ByVal arg As Object)
            ' Exits early without handlers.
            If (Not (Me.SelectChildrenOfRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps completion data in SelectChildrenOfRecordCompletedEventArgs.
                RaiseEvent SelectChildrenOfRecordCompleted(Me, New SelectChildrenOfRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctChangedRecords", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectChangedRecords(ByVal category As String, ByVal fromDate As String, ByVal includeNew As Boolean) As System.Xml.XmlNode
            ' fromDate is sent as an unparsed string, so this class neither checks nor converts
            ' its format; the service decides how to read it. includeNew is boxed into the object
            ' array as a Boolean.
            Dim results() As Object = Me.Invoke("SelectChangedRecords", New Object() {category, fromDate, includeNew})
            ' Changed records come back as an XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectChangedRecords(ByVal category As String, ByVal fromDate As String, ByVal includeNew As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three-element array, sent asynchronously.
            Return Me.BeginInvoke("SelectChangedRecords", New Object() {category, fromDate, includeNew}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectChangedRecords(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Waits and rethrows failures.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' XmlNode cast of element 0.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectChangedRecordsAsync(ByVal category As String, ByVal fromDate As String, ByVal includeNew As Boolean)
            ' Forwards all three arguments with no user state.
            Me.SelectChangedRecordsAsync(category, fromDate, includeNew, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectChangedRecordsAsync(ByVal category As String, ByVal fromDate As String, ByVal includeNew As Boolean, ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.SelectChangedRecordsOperationCompleted Is Nothing) Then
                Me.SelectChangedRecordsOperationCompleted = AddressOf Me.OnSelectChangedRecordsOperationCompleted
            End If
            ' Result via SelectChangedRecordsCompleted.
            Me.InvokeAsync("SelectChangedRecords", New Object() {category, fromDate, includeNew}, Me.SelectChangedRecordsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectChangedRecords.
        ''' </summary>
        Private Sub OnSelectChangedRecordsOperationCompleted(ByVal arg As Object)
            ' Skipped without listeners.
            If (Not (Me.SelectChangedRecordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancellation and user state.
                RaiseEvent SelectChangedRecordsCompleted(Me, New SelectChangedRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctAllRecords", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectAllRecords(ByVal category As String, ByVal pageNumber As Integer) As System.Xml.XmlNode
            ' pageNumber is sent as given; this class does no range check, so the page numbering
            ' rules and the reply to an out-of-range page are decided by the service.
            Dim results() As Object = Me.Invoke("SelectAllRecords", New Object() {category, pageNumber})
            ' One page of records as an XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectAllRecords(ByVal category As String, ByVal pageNumber As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous page request.
            Return Me.BeginInvoke("SelectAllRecords", New Object() {category, pageNumber}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectAllRecords(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Completes the page request and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same XmlNode cast.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectAllRecordsAsync(ByVal category As String, ByVal pageNumber As Integer)
            ' Forwards category and page with a Nothing user state. To tell several pending page
            ' requests apart, use the overload that takes userState, for example passing the page
            ' number itself.
            Me.SelectAllRecordsAsync(category, pageNumber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectAllRecordsAsync(ByVal category As String, ByVal pageNumber As Integer, ByVal userState As Object)
            ' Lazy callback creation, shared by all page requests.
            If (Me.SelectAllRecordsOperationCompleted Is Nothing) Then
                Me.SelectAllRecordsOperationCompleted = AddressOf Me.OnSelectAllRecordsOperationCompleted
            End If
            ' Each page result arrives separately through SelectAllRecordsCompleted.
            Me.InvokeAsync("SelectAllRecords", New Object() {category, pageNumber}, Me.SelectAllRecordsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectAllRecords.
        ''' </summary>
        Private Sub OnSelectAllRecordsOperationCompleted(ByVal arg As Object)
            ' Returns early when unobserved.
            If (Not (Me.SelectAllRecordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the page result in SelectAllRecordsCompletedEventArgs.
                RaiseEvent SelectAllRecordsCompleted(Me, New SelectAllRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctAllRecordsCount", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectAllRecordsCount(ByVal category As String) As Integer
            ' Only the category is sent.
            Dim results() As Object = Me.Invoke("SelectAllRecordsCount", New Object() {category})
            ' Converts element 0 to Integer, unlike the Long counts returned by SelectRecordCount
            ' and SearchCategoryCount.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectAllRecordsCount(ByVal category As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking count.
            Return Me.BeginInvoke("SelectAllRecordsCount", New Object() {category}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectAllRecordsCount(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Completes the count and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same Integer conversion.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectAllRecordsCountAsync(ByVal category As String)
            ' Forwards with no user state.
            Me.SelectAllRecordsCountAsync(category, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectAllRecordsCountAsync(ByVal category As String, ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.SelectAllRecordsCountOperationCompleted Is Nothing) Then
                Me.SelectAllRecordsCountOperationCompleted = AddressOf Me.OnSelectAllRecordsCountOperationCompleted
            End If
            ' Count arrives through SelectAllRecordsCountCompleted.
            Me.InvokeAsync("SelectAllRecordsCount", New Object() {category}, Me.SelectAllRecordsCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectAllRecordsCount.
        ''' </summary>
        Private Sub OnSelectAllRecordsCountOperationCompleted(ByVal arg As Object)
            ' No listeners, no work.
            If (Not (Me.SelectAllRecordsCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data.
                RaiseEvent SelectAllRecordsCountCompleted(Me, New SelectAllRecordsCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctNewRecords", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectNewRecords(ByVal category As String, ByVal fromDate As String) As String()
            ' The category and an unparsed date string are sent; the result is cast to a string
            ' array.
            Dim results() As Object = Me.Invoke("SelectNewRecords", New Object() {category, fromDate})
            ' String() from element 0, possibly Nothing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectNewRecords(ByVal category As String, ByVal fromDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form with the same argument array.
            Return Me.BeginInvoke("SelectNewRecords", New Object() {category, fromDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectNewRecords(ByVal asyncResult As System.IAsyncResult) As String()
            ' Waits and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectNewRecordsAsync(ByVal category As String, ByVal fromDate As String)
            ' Forwards with no user state.
            Me.SelectNewRecordsAsync(category, fromDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectNewRecordsAsync(ByVal category As String, ByVal fromDate As String, ByVal userState As Object)
            ' Lazy callback creation.
            If (Me.SelectNewRecordsOperationCompleted Is Nothing) Then
                Me.SelectNewRecordsOperationCompleted = AddressOf Me.OnSelectNewRecordsOperationCompleted
            End If
            ' Result via SelectNewRecordsCompleted.
            Me.InvokeAsync("SelectNewRecords", New Object() {category, fromDate}, Me.SelectNewRecordsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectNewRecords.
        ''' </summary>
        Private Sub OnSelectNewRecordsOperationCompleted(ByVal arg As Object)
            ' Early exit without handlers.
            If (Not (Me.SelectNewRecordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps completion data in SelectNewRecordsCompletedEventArgs.
                RaiseEvent SelectNewRecordsCompleted(Me, New SelectNewRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctDeprecatedRecord", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectDeprecatedRecord(ByVal category As String, ByVal key As String) As System.Xml.XmlNode
            ' Category and key in that order; the response is an XML fragment.
            Dim results() As Object = Me.Invoke("SelectDeprecatedRecord", New Object() {category, key})
            ' XmlNode from element 0.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectDeprecatedRecord(ByVal category As String, ByVal key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form.
            Return Me.BeginInvoke("SelectDeprecatedRecord", New Object() {category, key}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectDeprecatedRecord(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            ' Completes and rethrows failures.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectDeprecatedRecordAsync(ByVal category As String, ByVal key As String)
            ' Forwards with a Nothing user state.
            Me.SelectDeprecatedRecordAsync(category, key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectDeprecatedRecordAsync(ByVal category As String, ByVal key As String, ByVal userState As Object)
            ' Creates the callback once.
            If (Me.SelectDeprecatedRecordOperationCompleted Is Nothing) Then
                Me.SelectDeprecatedRecordOperationCompleted = AddressOf Me.OnSelectDeprecatedRecordOperationCompleted
            End If
            ' Result via SelectDeprecatedRecordCompleted.
            Me.InvokeAsync("SelectDeprecatedRecord", New Object() {category, key}, Me.SelectDeprecatedRecordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectDeprecatedRecord.
        ''' </summary>
        Private Sub OnSelectDeprecatedRecordOperationCompleted(ByVal arg As Object)
            ' Skipped when unobserved.
            If (Not (Me.SelectDeprecatedRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results and status.
                RaiseEvent SelectDeprecatedRecordCompleted(Me, New SelectDeprecatedRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/SetS"& _ 
            "cope", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetScope(ByVal scope As Scope)
            ' The service returns no value, so the results array is ignored. The call still blocks
            ' until the response arrives, and a SOAP fault is still thrown.
            Me.Invoke("SetScope", New Object() {scope})
        End Sub
        
        '''<remarks/>
        Public Function BeginSetScope(ByVal scope As Scope, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form; EndSetScope must still be called to learn whether the call
            ' failed.
            Return Me.BeginInvoke("SetScope", New Object() {scope}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndSetScope(ByVal asyncResult As System.IAsyncResult)
            ' Has no result to read; its only job is to wait for completion and rethrow any error.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetScopeAsync(ByVal scope As Scope)
            ' Forwards the scope with no user state.
            Me.SetScopeAsync(scope, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetScopeAsync(ByVal scope As Scope, ByVal userState As Object)
            ' Lazy callback creation for SetScope.
            If (Me.SetScopeOperationCompleted Is Nothing) Then
                Me.SetScopeOperationCompleted = AddressOf Me.OnSetScopeOperationCompleted
            End If
            ' Completion is reported through SetScopeCompleted.
            Me.InvokeAsync("SetScope", New Object() {scope}, Me.SetScopeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SetScope.
        ''' </summary>
        Private Sub OnSetScopeOperationCompleted(ByVal arg As Object)
            ' Returns early without listeners.
            If (Not (Me.SetScopeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the standard AsyncCompletedEventArgs rather than a typed class, and the
                ' Results array is dropped, because a Sub operation has no return value. Handlers
                ' get only error, cancellation and user state.
                RaiseEvent SetScopeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctDataSources", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectDataSources() As String()
            ' Parameterless query returning strings; the argument array is empty.
            Dim results() As Object = Me.Invoke("SelectDataSources", New Object(-1) {})
            ' String() from element 0, possibly Nothing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectDataSources(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form with an empty argument array.
            Return Me.BeginInvoke("SelectDataSources", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectDataSources(ByVal asyncResult As System.IAsyncResult) As String()
            ' Completes and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectDataSourcesAsync()
            ' Forwards with Nothing as user state.
            Me.SelectDataSourcesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectDataSourcesAsync(ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.SelectDataSourcesOperationCompleted Is Nothing) Then
                Me.SelectDataSourcesOperationCompleted = AddressOf Me.OnSelectDataSourcesOperationCompleted
            End If
            ' Result via SelectDataSourcesCompleted.
            Me.InvokeAsync("SelectDataSources", New Object(-1) {}, Me.SelectDataSourcesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectDataSources.
        ''' </summary>
        Private Sub OnSelectDataSourcesOperationCompleted(ByVal arg As Object)
            ' Skipped without handlers.
            If (Not (Me.SelectDataSourcesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data.
                RaiseEvent SelectDataSourcesCompleted(Me, New SelectDataSourcesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctRanks", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectRanks() As String()
            ' Parameterless lookup; the result is cast to a string array.
            Dim results() As Object = Me.Invoke("SelectRanks", New Object(-1) {})
            ' String() from element 0.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectRanks(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of the rank lookup.
            Return Me.BeginInvoke("SelectRanks", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectRanks(ByVal asyncResult As System.IAsyncResult) As String()
            ' Completes and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectRanksAsync()
            ' Forwards with no user state.
            Me.SelectRanksAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectRanksAsync(ByVal userState As Object)
            ' Lazy callback creation.
            If (Me.SelectRanksOperationCompleted Is Nothing) Then
                Me.SelectRanksOperationCompleted = AddressOf Me.OnSelectRanksOperationCompleted
            End If
            ' Result via SelectRanksCompleted.
            Me.InvokeAsync("SelectRanks", New Object(-1) {}, Me.SelectRanksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectRanks.
        ''' </summary>
        Private Sub OnSelectRanksOperationCompleted(ByVal arg As Object)
            ' Exits early without listeners.
            If (Not (Me.SelectRanksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps completion data in SelectRanksCompletedEventArgs.
                RaiseEvent SelectRanksCompleted(Me, New SelectRanksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctBioStatusOrigins", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectBioStatusOrigins() As String()
            ' Parameterless lookup returning a string array.
            Dim results() As Object = Me.Invoke("SelectBioStatusOrigins", New Object(-1) {})
            ' String() cast of element 0.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectBioStatusOrigins(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form.
            Return Me.BeginInvoke("SelectBioStatusOrigins", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectBioStatusOrigins(ByVal asyncResult As System.IAsyncResult) As String()
            ' Completes and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectBioStatusOriginsAsync()
            ' Forwards with no user state.
            Me.SelectBioStatusOriginsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectBioStatusOriginsAsync(ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.SelectBioStatusOriginsOperationCompleted Is Nothing) Then
                Me.SelectBioStatusOriginsOperationCompleted = AddressOf Me.OnSelectBioStatusOriginsOperationCompleted
            End If
            ' Result via SelectBioStatusOriginsCompleted.
            Me.InvokeAsync("SelectBioStatusOrigins", New Object(-1) {}, Me.SelectBioStatusOriginsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectBioStatusOrigins.
        ''' </summary>
        Private Sub OnSelectBioStatusOriginsOperationCompleted(ByVal arg As Object)
            ' No listeners, no work.
            If (Not (Me.SelectBioStatusOriginsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data.
                RaiseEvent SelectBioStatusOriginsCompleted(Me, New SelectBioStatusOriginsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctBioStatusOccurrences", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectBioStatusOccurrences() As String()
            ' Parameterless lookup returning a string array.
            Dim results() As Object = Me.Invoke("SelectBioStatusOccurrences", New Object(-1) {})
            ' String() from element 0.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectBioStatusOccurrences(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form.
            Return Me.BeginInvoke("SelectBioStatusOccurrences", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectBioStatusOccurrences(ByVal asyncResult As System.IAsyncResult) As String()
            ' Completes and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectBioStatusOccurrencesAsync()
            ' Forwards with no user state.
            Me.SelectBioStatusOccurrencesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectBioStatusOccurrencesAsync(ByVal userState As Object)
            ' Lazy callback creation.
            If (Me.SelectBioStatusOccurrencesOperationCompleted Is Nothing) Then
                Me.SelectBioStatusOccurrencesOperationCompleted = AddressOf Me.OnSelectBioStatusOccurrencesOperationCompleted
            End If
            ' Result via SelectBioStatusOccurrencesCompleted.
            Me.InvokeAsync("SelectBioStatusOccurrences", New Object(-1) {}, Me.SelectBioStatusOccurrencesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectBioStatusOccurrences.
        ''' </summary>
        Private Sub OnSelectBioStatusOccurrencesOperationCompleted(ByVal arg As Object)
            ' Skipped without handlers.
            If (Not (Me.SelectBioStatusOccurrencesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data.
                RaiseEvent SelectBioStatusOccurrencesCompleted(Me, New SelectBioStatusOccurrencesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctBioStatusRegions", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectBioStatusRegions() As String()
            ' Parameterless lookup returning a string array.
            Dim results() As Object = Me.Invoke("SelectBioStatusRegions", New Object(-1) {})
            ' String() from element 0.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectBioStatusRegions(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form.
            Return Me.BeginInvoke("SelectBioStatusRegions", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectBioStatusRegions(ByVal asyncResult As System.IAsyncResult) As String()
            ' Completes and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectBioStatusRegionsAsync()
            ' Forwards with no user state.
            Me.SelectBioStatusRegionsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectBioStatusRegionsAsync(ByVal userState As Object)
            ' Creates the callback once.
            If (Me.SelectBioStatusRegionsOperationCompleted Is Nothing) Then
                Me.SelectBioStatusRegionsOperationCompleted = AddressOf Me.OnSelectBioStatusRegionsOperationCompleted
            End If
            ' Result via SelectBioStatusRegionsCompleted.
            Me.InvokeAsync("SelectBioStatusRegions", New Object(-1) {}, Me.SelectBioStatusRegionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectBioStatusRegions.
        ''' </summary>
        Private Sub OnSelectBioStatusRegionsOperationCompleted(ByVal arg As Object)
            ' Early exit without listeners.
            If (Not (Me.SelectBioStatusRegionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data.
                RaiseEvent SelectBioStatusRegionsCompleted(Me, New SelectBioStatusRegionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctBioStatusSchemas", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectBioStatusSchemas() As String()
            ' Parameterless lookup returning a string array.
            Dim results() As Object = Me.Invoke("SelectBioStatusSchemas", New Object(-1) {})
            ' String() from element 0.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectBioStatusSchemas(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form.
            Return Me.BeginInvoke("SelectBioStatusSchemas", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectBioStatusSchemas(ByVal asyncResult As System.IAsyncResult) As String()
            ' Completes and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectBioStatusSchemasAsync()
            ' Forwards with no user state.
            Me.SelectBioStatusSchemasAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectBioStatusSchemasAsync(ByVal userState As Object)
            ' Lazy callback creation.
            If (Me.SelectBioStatusSchemasOperationCompleted Is Nothing) Then
                Me.SelectBioStatusSchemasOperationCompleted = AddressOf Me.OnSelectBioStatusSchemasOperationCompleted
            End If
            ' Result via SelectBioStatusSchemasCompleted.
            Me.InvokeAsync("SelectBioStatusSchemas", New Object(-1) {}, Me.SelectBioStatusSchemasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectBioStatusSchemas.
        ''' </summary>
        Private Sub OnSelectBioStatusSchemasOperationCompleted(ByVal arg As Object)
            ' Skipped when unobserved.
            If (Not (Me.SelectBioStatusSchemasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data.
                RaiseEvent SelectBioStatusSchemasCompleted(Me, New SelectBioStatusSchemasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService/Sele"& _ 
            "ctSupportedSchemas", RequestNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", ResponseNamespace:="http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"& _ 
            "", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectSupportedSchemas() As String()
            ' Parameterless lookup returning a string array; the last operation of the proxy.
            Dim results() As Object = Me.Invoke("SelectSupportedSchemas", New Object(-1) {})
            ' String() from element 0, possibly Nothing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginSelectSupportedSchemas(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form.
            Return Me.BeginInvoke("SelectSupportedSchemas", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectSupportedSchemas(ByVal asyncResult As System.IAsyncResult) As String()
            ' Completes and rethrows errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelectSupportedSchemasAsync()
            ' Forwards with no user state.
            Me.SelectSupportedSchemasAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelectSupportedSchemasAsync(ByVal userState As Object)
            ' Creates the callback on first use.
            If (Me.SelectSupportedSchemasOperationCompleted Is Nothing) Then
                Me.SelectSupportedSchemasOperationCompleted = AddressOf Me.OnSelectSupportedSchemasOperationCompleted
            End If
            ' Result via SelectSupportedSchemasCompleted.
            Me.InvokeAsync("SelectSupportedSchemas", New Object(-1) {}, Me.SelectSupportedSchemasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for SelectSupportedSchemas.
        ''' </summary>
        Private Sub OnSelectSupportedSchemasOperationCompleted(ByVal arg As Object)
            ' No listeners, no work.
            If (Not (Me.SelectSupportedSchemasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data.
                RaiseEvent SelectSupportedSchemasCompleted(Me, New SelectSupportedSchemasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending event-based call started with this userState; the matching
            ' Completed event then reports Cancelled. It applies only to ...Async calls. Calls
            ' started with the short overloads carry a Nothing user state and cannot be singled
            ' out this way.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local for the credential logic in the constructor
        ''' and the Url setter. A URL is local when its host is localhost, compared without regard
        ''' to case, and its port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance, counts as not local, and no parsing is
            ' attempted.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An absent URL never triggers the credential switching.
                Return false
            End If
            ' Only absolute URLs parse here; a relative or malformed string makes the Uri
            ' constructor throw UriFormatException, which reaches the caller of Url or of the
            ' constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Local endpoint: the caller may turn default credentials on automatically.
                Return true
            End If
            ' Any other host, or a low port, counts as not local.
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Handlers of the ...Completed events. Each receives the matching ...CompletedEventArgs.
    ''' </summary>
    Public Delegate Sub GetNameByKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetNameByKeyCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetNameByFullNameCompleted; sender is the proxy instance that raised the event.
    ''' </summary>
    Public Delegate Sub GetNameByFullNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetNameByFullNameCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for RegisterUsageCompleted.
    ''' </summary>
    Public Delegate Sub RegisterUsageCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterUsageCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for IsAliveCompleted.
    ''' </summary>
    Public Delegate Sub IsAliveCompletedEventHandler(ByVal sender As Object, ByVal e As IsAliveCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for LoginCompleted.
    ''' </summary>
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)
    
    Public Delegate Sub GetSearchableCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSearchableCategoriesCompletedEventArgs)
    
    Public Delegate Sub GetSearchableFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSearchableFieldsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SelectRecordDataSetCompleted.
    ''' </summary>
    Public Delegate Sub SelectRecordDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As SelectRecordDataSetCompletedEventArgs)
    
    Public Delegate Sub SelectRecordKeysCompletedEventHandler(ByVal sender As Object, ByVal e As SelectRecordKeysCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SelectRecordCountCompleted.
    ''' </summary>
    Public Delegate Sub SelectRecordCountCompletedEventHandler(ByVal sender As Object, ByVal e As SelectRecordCountCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SearchCategoryDataSetCompleted.
    ''' </summary>
    Public Delegate Sub SearchCategoryDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As SearchCategoryDataSetCompletedEventArgs)
    
    Public Delegate Sub SearchCategoryCountCompletedEventHandler(ByVal sender As Object, ByVal e As SearchCategoryCountCompletedEventArgs)
    
    Public Delegate Sub SearchCategoryKeysCompletedEventHandler(ByVal sender As Object, ByVal e As SearchCategoryKeysCompletedEventArgs)
    
    Public Delegate Sub SelectParentOfRecordCompletedEventHandler(ByVal sender As Object, ByVal e As SelectParentOfRecordCompletedEventArgs)
    
    Public Delegate Sub SelectChildrenOfRecordCompletedEventHandler(ByVal sender As Object, ByVal e As SelectChildrenOfRecordCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SelectChangedRecordsCompleted.
    ''' </summary>
    Public Delegate Sub SelectChangedRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As SelectChangedRecordsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SelectAllRecordsCompleted; it is raised once for each page requested.
    ''' </summary>
    Public Delegate Sub SelectAllRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As SelectAllRecordsCompletedEventArgs)
    
    Public Delegate Sub SelectAllRecordsCountCompletedEventHandler(ByVal sender As Object, ByVal e As SelectAllRecordsCountCompletedEventArgs)
    
    Public Delegate Sub SelectNewRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As SelectNewRecordsCompletedEventArgs)
    
    Public Delegate Sub SelectDeprecatedRecordCompletedEventHandler(ByVal sender As Object, ByVal e As SelectDeprecatedRecordCompletedEventArgs)
    
    ''' <summary>
    ''' The one handler that takes the plain AsyncCompletedEventArgs instead of a typed class,
    ''' because SetScope returns no value.
    ''' </summary>
    Public Delegate Sub SetScopeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    Public Delegate Sub SelectDataSourcesCompletedEventHandler(ByVal sender As Object, ByVal e As SelectDataSourcesCompletedEventArgs)
    
    Public Delegate Sub SelectRanksCompletedEventHandler(ByVal sender As Object, ByVal e As SelectRanksCompletedEventArgs)
    
    Public Delegate Sub SelectBioStatusOriginsCompletedEventHandler(ByVal sender As Object, ByVal e As SelectBioStatusOriginsCompletedEventArgs)
    
    Public Delegate Sub SelectBioStatusOccurrencesCompletedEventHandler(ByVal sender As Object, ByVal e As SelectBioStatusOccurrencesCompletedEventArgs)
    
    Public Delegate Sub SelectBioStatusRegionsCompletedEventHandler(ByVal sender As Object, ByVal e As SelectBioStatusRegionsCompletedEventArgs)
    
    Public Delegate Sub SelectBioStatusSchemasCompletedEventHandler(ByVal sender As Object, ByVal e As SelectBioStatusSchemasCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SelectSupportedSchemasCompleted.
    ''' </summary>
    Public Delegate Sub SelectSupportedSchemasCompletedEventHandler(ByVal sender As Object, ByVal e As SelectSupportedSchemasCompletedEventArgs)
    
End Namespace
