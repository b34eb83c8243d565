' Wraps a remote document-workspace SOAP service in a client proxy that offers each operation
' three ways: a blocking call that returns the response string, a Begin/End pair for the
' IAsyncResult pattern, and an event-based Async call whose completion is relayed through a cached
' callback into a typed Completed event. All three routes pass the operation name and an ordered
' argument array to the inherited SoapHttpClientProtocol machinery, which matches the name to the
' method carrying the SOAP attribute and serializes the arguments in that order. The constructor
' reads the endpoint from application settings. The Url and UseDefaultCredentials properties share
' one flag, so default credentials that are switched on automatically for a localhost endpoint on
' a high port are switched off again when the address moves elsewhere, unless the caller set
' credentials explicitly. A pending event-based call can be cancelled with the user state object
' it was started with.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DwsWebService
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DwsSoap", [Namespace]:="http://schemas.microsoft.com/sharepoint/soap/dws/")>  _
    Public Partial Class Dws
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion callbacks, one per operation. Each stays Nothing until the first
        ''' event-based call of its operation creates it, and is then reused for every later call of
        ''' that operation, so the delegate to the matching On...Completed method is built once per
        ''' instance.
        ''' </summary>
        Private CreateDwsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteDwsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDwsMetaDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDwsDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDwsDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveDwsUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RenameDwsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindDwsDocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CanCreateDwsUrlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice should be left alone, either because a caller wrote
        ''' UseDefaultCredentials or because the constructor found a non-local endpoint. While it is
        ''' False, the Url setter may turn default credentials off when the address leaves
        ''' localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Establishes the endpoint and the initial credential state. A settings value that is
        ''' neither Nothing nor a valid absolute URI makes the Uri parse in
        ''' IsLocalFileSystemWebService throw, so construction fails.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below rather than the base
            ' property directly. The flag is still False at this point, so that setter can only
            ' switch credentials off, never on.
            Me.Url = Global.Vellelio.MailFax.My.MySettings.Default.Vellelio310_MailFax_DwsWebService_Dws
            ' Only a localhost endpoint on a port of 1024 or above takes this branch, for example
            ' localhost on port 8080. Localhost on the default HTTP port 80 goes to the Else
            ' branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This reset must come after the line above, because the shadowing
                ' UseDefaultCredentials setter has just set the flag to True. Leaving it True
                ' would stop the Url setter from withdrawing default credentials when the endpoint
                ' later moves off localhost.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint, marking the choice as explicit means later Url changes
                ' never touch the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows, not Overrides, so the credential logic runs only when the object is
        ''' used through a variable typed as this class. Code holding it as SoapHttpClientProtocol
        ''' or WebClientProtocol reaches the base Url and bypasses the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current address is local, the credential
                ' choice came from the constructor rather than a caller, and the new address is
                ' not local. Example: constructed against localhost on port 8080 (credentials on,
                ' flag False), then set to another host, or to localhost on port 80; the
                ' credentials are turned off. AndAlso short-circuits, so the new value is parsed
                ' as a Uri only when the first two conditions hold.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False; going through the
                    ' shadowing property would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored whether or not credentials changed.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property like Url does. Writes through a base-typed reference skip the
        ''' flag update below.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any write, True or False, counts as an explicit caller choice. From then on the
                ' Url setter leaves credentials as they are.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' One Completed event per operation. They are raised only from the On...Completed methods,
        ''' that is, only for calls started through an ...Async method; blocking and Begin/End calls
        ''' never raise them.
        ''' </summary>
        Public Event CreateDwsCompleted As CreateDwsCompletedEventHandler
        
        Public Event DeleteDwsCompleted As DeleteDwsCompletedEventHandler
        
        Public Event GetDwsMetaDataCompleted As GetDwsMetaDataCompletedEventHandler
        
        Public Event GetDwsDataCompleted As GetDwsDataCompletedEventHandler
        
        Public Event UpdateDwsDataCompleted As UpdateDwsDataCompletedEventHandler
        
        Public Event RemoveDwsUserCompleted As RemoveDwsUserCompletedEventHandler
        
        Public Event RenameDwsCompleted As RenameDwsCompletedEventHandler
        
        Public Event FindDwsDocCompleted As FindDwsDocCompletedEventHandler
        
        Public Event CanCreateDwsUrlCompleted As CanCreateDwsUrlCompletedEventHandler
        
        Public Event CreateFolderCompleted As CreateFolderCompletedEventHandler
        
        Public Event DeleteFolderCompleted As DeleteFolderCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call: it waits for the response on the calling thread and returns the first
        ''' result as a string. A SOAP fault or transport failure surfaces as an exception from
        ''' Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/CreateDws", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDws(ByVal name As String, ByVal users As String, ByVal title As String, ByVal documents As String) As String
            ' The array order must match the parameter order of this method, because the base
            ' class serializes the values against this method's parameters by position.
            Dim results() As Object = Me.Invoke("CreateDws", New Object() {name, users, title, documents})
            ' The return value is the first element of the result array. A missing response value
            ' converts to Nothing, not to an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns the IAsyncResult. The caller must
        ''' later pass that result to EndCreateDws to collect the value or any exception.
        ''' </summary>
        Public Function BeginCreateDws(ByVal name As String, ByVal users As String, ByVal title As String, ByVal documents As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CreateDws", New Object() {name, users, title, documents}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call started by BeginCreateDws finishes. An exception raised during the
        ''' call is rethrown here rather than at the Begin call.
        ''' </summary>
        Public Function EndCreateDws(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state.
        ''' </summary>
        Public Overloads Sub CreateDwsAsync(ByVal name As String, ByVal users As String, ByVal title As String, ByVal documents As String)
            Me.CreateDwsAsync(name, users, title, documents, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based start. The outcome arrives through the CreateDwsCompleted event; userState
        ''' travels with the call and is the key that CancelAsync uses.
        ''' </summary>
        Public Overloads Sub CreateDwsAsync(ByVal name As String, ByVal users As String, ByVal title As String, ByVal documents As String, ByVal userState As Object)
            ' Lazily builds the completion delegate once and keeps it in the field, so repeated
            ' calls do not allocate a new delegate each time.
            If (Me.CreateDwsOperationCompleted Is Nothing) Then
                Me.CreateDwsOperationCompleted = AddressOf Me.OnCreateDwsOperationCompleted
            End If
            ' The base class invokes the cached callback when the call ends. Under a
            ' synchronization context such as a UI thread, that happens on the context captured at
            ' this point.
            Me.InvokeAsync("CreateDws", New Object() {name, users, title, documents}, Me.CreateDwsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay: it turns the base class's untyped completion argument into the typed
        ''' event for this operation.
        ''' </summary>
        Private Sub OnCreateDwsOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing delegate field. With no subscribers the result, including
            ' any error, is discarded silently.
            If (Not (Me.CreateDwsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry the raw result array, the error, the cancelled flag
                ' and the caller's user state unchanged.
                RaiseEvent CreateDwsCompleted(Me, New CreateDwsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/DeleteDws", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDws() As String
            ' New Object(-1) {} is a zero-length array, because the operation has no parameters.
            ' The argument list must still be present, even when empty.
            Dim results() As Object = Me.Invoke("DeleteDws", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDeleteDws(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same empty argument array as the blocking call; only the callback and state are
            ' added.
            Return Me.BeginInvoke("DeleteDws", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndDeleteDws(ByVal asyncResult As System.IAsyncResult) As String
            ' Pairs with BeginDeleteDws and rethrows any failure of that call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteDwsAsync()
            Me.DeleteDwsAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-callback pattern as CreateDwsAsync, keyed to the DeleteDws field.
        ''' </summary>
        Public Overloads Sub DeleteDwsAsync(ByVal userState As Object)
            If (Me.DeleteDwsOperationCompleted Is Nothing) Then
                Me.DeleteDwsOperationCompleted = AddressOf Me.OnDeleteDwsOperationCompleted
            End If
            Me.InvokeAsync("DeleteDws", New Object(-1) {}, Me.DeleteDwsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteDwsOperationCompleted(ByVal arg As Object)
            ' Skips raising when nobody has subscribed to DeleteDwsCompleted.
            If (Not (Me.DeleteDwsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteDwsCompleted(Me, New DeleteDwsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/GetDwsMetaData", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDwsMetaData(ByVal document As String, ByVal id As String, ByVal minimal As Boolean) As String
            ' The Boolean minimal is boxed into the Object array and serialized as a Boolean
            ' element, unlike the other arguments, which are strings.
            Dim results() As Object = Me.Invoke("GetDwsMetaData", New Object() {document, id, minimal})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetDwsMetaData(ByVal document As String, ByVal id As String, ByVal minimal As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order document, id, minimal matches the blocking overload and must stay
            ' aligned with it.
            Return Me.BeginInvoke("GetDwsMetaData", New Object() {document, id, minimal}, callback, asyncState)
        End Function
        
        Public Function EndGetDwsMetaData(ByVal asyncResult As System.IAsyncResult) As String
            ' Rethrows any failure of the matching BeginGetDwsMetaData call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetDwsMetaDataAsync(ByVal document As String, ByVal id As String, ByVal minimal As Boolean)
            Me.GetDwsMetaDataAsync(document, id, minimal, Nothing)
        End Sub
        
        Public Overloads Sub GetDwsMetaDataAsync(ByVal document As String, ByVal id As String, ByVal minimal As Boolean, ByVal userState As Object)
            ' The callback is created only on the first asynchronous metadata request.
            If (Me.GetDwsMetaDataOperationCompleted Is Nothing) Then
                Me.GetDwsMetaDataOperationCompleted = AddressOf Me.OnGetDwsMetaDataOperationCompleted
            End If
            Me.InvokeAsync("GetDwsMetaData", New Object() {document, id, minimal}, Me.GetDwsMetaDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDwsMetaDataOperationCompleted(ByVal arg As Object)
            ' A metadata result with no subscriber is dropped.
            If (Not (Me.GetDwsMetaDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDwsMetaDataCompleted(Me, New GetDwsMetaDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/GetDwsData", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDwsData(ByVal document As String, ByVal lastUpdate As String) As String
            ' Passes lastUpdate through as an opaque string; the proxy neither parses nor checks
            ' it.
            Dim results() As Object = Me.Invoke("GetDwsData", New Object() {document, lastUpdate})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetDwsData(ByVal document As String, ByVal lastUpdate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of GetDwsData, with document and lastUpdate in the same order as the
            ' blocking call.
            Return Me.BeginInvoke("GetDwsData", New Object() {document, lastUpdate}, callback, asyncState)
        End Function
        
        Public Function EndGetDwsData(ByVal asyncResult As System.IAsyncResult) As String
            ' Collects the result of BeginGetDwsData; calling it with an IAsyncResult from another
            ' operation's Begin method would not match this operation.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetDwsDataAsync(ByVal document As String, ByVal lastUpdate As String)
            Me.GetDwsDataAsync(document, lastUpdate, Nothing)
        End Sub
        
        Public Overloads Sub GetDwsDataAsync(ByVal document As String, ByVal lastUpdate As String, ByVal userState As Object)
            ' Binds OnGetDwsDataOperationCompleted once and reuses it afterwards.
            If (Me.GetDwsDataOperationCompleted Is Nothing) Then
                Me.GetDwsDataOperationCompleted = AddressOf Me.OnGetDwsDataOperationCompleted
            End If
            Me.InvokeAsync("GetDwsData", New Object() {document, lastUpdate}, Me.GetDwsDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDwsDataOperationCompleted(ByVal arg As Object)
            ' Without a GetDwsDataCompleted handler the completion is ignored.
            If (Not (Me.GetDwsDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDwsDataCompleted(Me, New GetDwsDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/UpdateDwsData", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDwsData(ByVal updates As String, ByVal meetingInstance As String) As String
            ' Sends updates and meetingInstance in that order; both are passed as given.
            Dim results() As Object = Me.Invoke("UpdateDwsData", New Object() {updates, meetingInstance})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginUpdateDwsData(ByVal updates As String, ByVal meetingInstance As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of UpdateDwsData; the caller owns the returned IAsyncResult until
            ' EndUpdateDwsData.
            Return Me.BeginInvoke("UpdateDwsData", New Object() {updates, meetingInstance}, callback, asyncState)
        End Function
        
        Public Function EndUpdateDwsData(ByVal asyncResult As System.IAsyncResult) As String
            ' Completes the call started by BeginUpdateDwsData and rethrows its failure, if any.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateDwsDataAsync(ByVal updates As String, ByVal meetingInstance As String)
            Me.UpdateDwsDataAsync(updates, meetingInstance, Nothing)
        End Sub
        
        Public Overloads Sub UpdateDwsDataAsync(ByVal updates As String, ByVal meetingInstance As String, ByVal userState As Object)
            ' Lazy binding of the UpdateDwsData completion callback.
            If (Me.UpdateDwsDataOperationCompleted Is Nothing) Then
                Me.UpdateDwsDataOperationCompleted = AddressOf Me.OnUpdateDwsDataOperationCompleted
            End If
            Me.InvokeAsync("UpdateDwsData", New Object() {updates, meetingInstance}, Me.UpdateDwsDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDwsDataOperationCompleted(ByVal arg As Object)
            ' No UpdateDwsDataCompleted subscriber means the result is not reported.
            If (Not (Me.UpdateDwsDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDwsDataCompleted(Me, New UpdateDwsDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/RemoveDwsUser", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveDwsUser(ByVal id As String) As String
            ' Single-argument call; id is sent as a string.
            Dim results() As Object = Me.Invoke("RemoveDwsUser", New Object() {id})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginRemoveDwsUser(ByVal id As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form; the id argument precedes callback and state.
            Return Me.BeginInvoke("RemoveDwsUser", New Object() {id}, callback, asyncState)
        End Function
        
        Public Function EndRemoveDwsUser(ByVal asyncResult As System.IAsyncResult) As String
            ' Ends a BeginRemoveDwsUser call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RemoveDwsUserAsync(ByVal id As String)
            Me.RemoveDwsUserAsync(id, Nothing)
        End Sub
        
        Public Overloads Sub RemoveDwsUserAsync(ByVal id As String, ByVal userState As Object)
            ' Creates the RemoveDwsUser completion delegate on first use.
            If (Me.RemoveDwsUserOperationCompleted Is Nothing) Then
                Me.RemoveDwsUserOperationCompleted = AddressOf Me.OnRemoveDwsUserOperationCompleted
            End If
            Me.InvokeAsync("RemoveDwsUser", New Object() {id}, Me.RemoveDwsUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveDwsUserOperationCompleted(ByVal arg As Object)
            ' Raises RemoveDwsUserCompleted only when it has handlers.
            If (Not (Me.RemoveDwsUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveDwsUserCompleted(Me, New RemoveDwsUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/RenameDws", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RenameDws(ByVal title As String) As String
            ' Sends title as the only argument.
            Dim results() As Object = Me.Invoke("RenameDws", New Object() {title})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginRenameDws(ByVal title As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of RenameDws.
            Return Me.BeginInvoke("RenameDws", New Object() {title}, callback, asyncState)
        End Function
        
        Public Function EndRenameDws(ByVal asyncResult As System.IAsyncResult) As String
            ' Ends a BeginRenameDws call and returns its string result.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RenameDwsAsync(ByVal title As String)
            Me.RenameDwsAsync(title, Nothing)
        End Sub
        
        Public Overloads Sub RenameDwsAsync(ByVal title As String, ByVal userState As Object)
            ' The RenameDws callback is cached after the first asynchronous call.
            If (Me.RenameDwsOperationCompleted Is Nothing) Then
                Me.RenameDwsOperationCompleted = AddressOf Me.OnRenameDwsOperationCompleted
            End If
            Me.InvokeAsync("RenameDws", New Object() {title}, Me.RenameDwsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRenameDwsOperationCompleted(ByVal arg As Object)
            ' A rename completion without subscribers is dropped.
            If (Not (Me.RenameDwsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RenameDwsCompleted(Me, New RenameDwsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/FindDwsDoc", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindDwsDoc(ByVal id As String) As String
            ' Sends id as the only argument and returns the raw response string.
            Dim results() As Object = Me.Invoke("FindDwsDoc", New Object() {id})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginFindDwsDoc(ByVal id As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of FindDwsDoc.
            Return Me.BeginInvoke("FindDwsDoc", New Object() {id}, callback, asyncState)
        End Function
        
        Public Function EndFindDwsDoc(ByVal asyncResult As System.IAsyncResult) As String
            ' Ends a BeginFindDwsDoc call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub FindDwsDocAsync(ByVal id As String)
            Me.FindDwsDocAsync(id, Nothing)
        End Sub
        
        Public Overloads Sub FindDwsDocAsync(ByVal id As String, ByVal userState As Object)
            ' FindDwsDoc completion delegate, created once.
            If (Me.FindDwsDocOperationCompleted Is Nothing) Then
                Me.FindDwsDocOperationCompleted = AddressOf Me.OnFindDwsDocOperationCompleted
            End If
            Me.InvokeAsync("FindDwsDoc", New Object() {id}, Me.FindDwsDocOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindDwsDocOperationCompleted(ByVal arg As Object)
            ' Raised only when FindDwsDocCompleted has handlers.
            If (Not (Me.FindDwsDocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindDwsDocCompleted(Me, New FindDwsDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The url parameter is sent as request data and is unrelated to the proxy's own Url
        ''' property, which stays unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/CanCreateDwsUrl", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanCreateDwsUrl(ByVal url As String) As String
            Dim results() As Object = Me.Invoke("CanCreateDwsUrl", New Object() {url})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginCanCreateDwsUrl(ByVal url As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form; url here is request data, not the endpoint.
            Return Me.BeginInvoke("CanCreateDwsUrl", New Object() {url}, callback, asyncState)
        End Function
        
        Public Function EndCanCreateDwsUrl(ByVal asyncResult As System.IAsyncResult) As String
            ' Ends a BeginCanCreateDwsUrl call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CanCreateDwsUrlAsync(ByVal url As String)
            Me.CanCreateDwsUrlAsync(url, Nothing)
        End Sub
        
        Public Overloads Sub CanCreateDwsUrlAsync(ByVal url As String, ByVal userState As Object)
            ' Lazy binding of the CanCreateDwsUrl completion callback.
            If (Me.CanCreateDwsUrlOperationCompleted Is Nothing) Then
                Me.CanCreateDwsUrlOperationCompleted = AddressOf Me.OnCanCreateDwsUrlOperationCompleted
            End If
            Me.InvokeAsync("CanCreateDwsUrl", New Object() {url}, Me.CanCreateDwsUrlOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanCreateDwsUrlOperationCompleted(ByVal arg As Object)
            ' Without a CanCreateDwsUrlCompleted handler the outcome is discarded.
            If (Not (Me.CanCreateDwsUrlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanCreateDwsUrlCompleted(Me, New CanCreateDwsUrlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/CreateFolder", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFolder(ByVal url As String) As String
            ' As with CanCreateDwsUrl, url is an argument sent to the service, not the endpoint
            ' address.
            Dim results() As Object = Me.Invoke("CreateFolder", New Object() {url})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginCreateFolder(ByVal url As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of CreateFolder.
            Return Me.BeginInvoke("CreateFolder", New Object() {url}, callback, asyncState)
        End Function
        
        Public Function EndCreateFolder(ByVal asyncResult As System.IAsyncResult) As String
            ' Ends a BeginCreateFolder call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateFolderAsync(ByVal url As String)
            Me.CreateFolderAsync(url, Nothing)
        End Sub
        
        Public Overloads Sub CreateFolderAsync(ByVal url As String, ByVal userState As Object)
            ' CreateFolder completion delegate, built on first use.
            If (Me.CreateFolderOperationCompleted Is Nothing) Then
                Me.CreateFolderOperationCompleted = AddressOf Me.OnCreateFolderOperationCompleted
            End If
            Me.InvokeAsync("CreateFolder", New Object() {url}, Me.CreateFolderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFolderOperationCompleted(ByVal arg As Object)
            ' Raised only when CreateFolderCompleted has subscribers.
            If (Not (Me.CreateFolderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateFolderCompleted(Me, New CreateFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/dws/DeleteFolder", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/dws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFolder(ByVal url As String) As String
            ' Sends url as request data; the endpoint remains the Url property.
            Dim results() As Object = Me.Invoke("DeleteFolder", New Object() {url})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDeleteFolder(ByVal url As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of DeleteFolder.
            Return Me.BeginInvoke("DeleteFolder", New Object() {url}, callback, asyncState)
        End Function
        
        Public Function EndDeleteFolder(ByVal asyncResult As System.IAsyncResult) As String
            ' Ends a BeginDeleteFolder call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteFolderAsync(ByVal url As String)
            Me.DeleteFolderAsync(url, Nothing)
        End Sub
        
        Public Overloads Sub DeleteFolderAsync(ByVal url As String, ByVal userState As Object)
            ' DeleteFolder completion delegate, created once and reused.
            If (Me.DeleteFolderOperationCompleted Is Nothing) Then
                Me.DeleteFolderOperationCompleted = AddressOf Me.OnDeleteFolderOperationCompleted
            End If
            Me.InvokeAsync("DeleteFolder", New Object() {url}, Me.DeleteFolderOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteFolderOperationCompleted(ByVal arg As Object)
            ' A DeleteFolder completion with no subscriber is dropped.
            If (Not (Me.DeleteFolderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFolderCompleted(Me, New DeleteFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels a pending call started through one of the ...Async methods with the same
        ''' userState. Its Completed event, if handled, then reports Cancelled. Begin/End and
        ''' blocking calls are not affected.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as a local development endpoint, which the constructor
        ''' and the Url setter use to manage default credentials. Nothing returns False before any
        ''' parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw, and the exception
            ' propagates to the constructor or the Url setter that asked.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
