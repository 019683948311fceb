Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RalletecWS
    
    ''' <summary>
    ''' Client for the CLIRetail SOAP service. Each service operation appears three ways: a blocking
    ''' method, a pair of Async methods that return at once, and a Completed event raised when an
    ''' async call ends. The binding name and namespace here must match the service description,
    ''' because they set the SOAP action and the element namespaces of every request. The debugger
    ''' does not step into this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CLIRetailSoap", [Namespace]:="TSS.CLIRetail/")>  _
    Public Class CLIRetail
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds one completion callback per operation. Each one is created on the first async call
        ''' of its operation and then reused by every later call on this instance.
        ''' </summary>
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReconciliationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMerchantDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMerchantDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MerchantBalanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherOrderWithDeliveryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherOrderResendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherOrderReversalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherStockLevelsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AirtimeVendorsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AirtimeVoucherCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VodacomPinlessValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _8taPinlessValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MTNPinlessValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VodacomPinlessRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CellCPinlessRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CellCPinlessRechargeStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VodacomPinlessRechargePushOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _8TAPinlessRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MTNPinlessRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MTNPinlessBundleRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetProductResponseDataBundlesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllDataBundlesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ElectricityStartTransactionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ElectricityPrevendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ElectricityVendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ElectricityVendConfirmOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ElectricityReprintOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MuncipalityValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MuncipalityConfirmOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MuncipalityReprintByRecipetNoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMunicipalityListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True once the choice about default credentials is final. That happens when the
        ''' caller assigns UseDefaultCredentials, or when the starting URL was not local. While it
        ''' is False, moving the Url off a local endpoint turns default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings. A local endpoint (localhost on port 1024
        ''' or above) starts with default credentials on, but the choice stays open, so a later move
        ''' to a remote Url drops them. Any other endpoint counts as a settled choice and keeps the
        ''' base class setting.
        ''' </summary>
        Public Sub New()
            ' Visual Basic requires the base constructor call to come first. The base state it
            ' sets up is what the shadowed Url setter reads when the next statement assigns the
            ' endpoint.
            MyBase.New
            ' IsLocalFileSystemWebService builds a Uri from this value. A settings value that
            ' cannot be parsed as an absolute URI therefore makes the constructor throw.
            Me.Url = My.MySettings.Default.PallComLibSt_RalletecWS_CLIRetail
            ' This parses the endpoint that was just stored. Example: a setting on localhost with
            ' port 8080 gives Port 8080, which is at least 1024, and a matching host, so the local
            ' branch runs. The same host with no port gives the scheme default of 80 and takes the
            ' Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials setter. Besides
                ' turning credentials on, it also sets useDefaultCredentialsSetExplicitly to True.
                Me.UseDefaultCredentials = true
                ' This has to follow the assignment above, which has just set the flag to True. In
                ' the reverse order the flag would stay True, and a later move to a remote Url
                ' would keep default credentials on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Nothing outside the local branch ever writes False to the flag. So for an
                ' instance that starts on a non-local endpoint, the Url setter never changes
                ' credentials, whatever Url is assigned later.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also reset default credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' This returns the base value unchanged. Url is shadowed, not overridden, so code
                ' that holds this object in a variable typed as a base class reaches the base Url
                ' directly. Reads give the same value, but assignments made that way skip the
                ' credential check in the setter below.
                Return MyBase.Url
            End Get
            Set
                ' MyBase.Url is read before it is replaced, so this compares the old endpoint with
                ' the new one. Credentials are cleared only when three things hold: the old
                ' endpoint was local, no explicit choice was made, and the new one is not local.
                ' Moving from remote to local never turns them on. The conditions short-circuit,
                ' so value is parsed only when the first two hold, and only then can a malformed
                ' value throw here.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property instead of Me.UseDefaultCredentials, so the
                    ' flag stays False and the reset is not recorded as a caller's choice.
                    ' Example: the old endpoint is localhost port 8080, the flag is False, and the
                    ' new endpoint is another host with no port, so Port is 80. All three
                    ' conditions hold and default credentials go off.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored only after the check, because the check reads MyBase.Url
                ' as the old endpoint. Storing it first would compare the new endpoint with
                ' itself. The first and third conditions could then never both hold, so the reset
                ' would never happen.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment, True or False, is recorded as an
        ''' explicit choice. After that the Url setter no longer undoes it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' This can report False even though no caller assigned False, because the Url
                ' setter can turn credentials off without touching the flag. The flag has no
                ' public reader, so a caller cannot tell an explicit False from that automatic
                ' reset.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag, and any value counts as a choice.
                ' Assigning True while the property is already True still makes the choice final.
                MyBase.UseDefaultCredentials = value
                ' Nothing in the class sets the flag back to False after construction, so from
                ' here on the Url setter leaves credentials alone. An assignment made through a
                ' variable typed as a base class skips this setter and never sets the flag.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised from its operation's completion callback, and only if a
        ''' handler is attached when the call ends. Handlers run on the SynchronizationContext that
        ''' was current when the Async method was called. For a call started on a UI thread, that is
        ''' the UI thread.
        ''' </summary>
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        ''' <summary>
        ''' This is raised only from the completion path of LogoutAsync. The blocking Logout returns
        ''' its reply directly and never raises it.
        ''' </summary>
        Public Event LogoutCompleted As LogoutCompletedEventHandler
        
        Public Event ReconciliationCompleted As ReconciliationCompletedEventHandler
        
        Public Event GetMerchantDetailsCompleted As GetMerchantDetailsCompletedEventHandler
        
        Public Event UpdateMerchantDetailsCompleted As UpdateMerchantDetailsCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic events hold a multicast delegate, so several handlers can attach to this
        ''' one. They run in the order they were attached. If one throws, the rest do not run and
        ''' the exception leaves the completion method.
        ''' </summary>
        Public Event MerchantBalanceCompleted As MerchantBalanceCompletedEventHandler
        
        Public Event VoucherOrderCompleted As VoucherOrderCompletedEventHandler
        
        Public Event VoucherOrderWithDeliveryCompleted As VoucherOrderWithDeliveryCompletedEventHandler
        
        Public Event VoucherOrderResendCompleted As VoucherOrderResendCompletedEventHandler
        
        Public Event VoucherOrderReversalCompleted As VoucherOrderReversalCompletedEventHandler
        
        Public Event VoucherStockLevelsCompleted As VoucherStockLevelsCompletedEventHandler
        
        Public Event AirtimeVendorsCompleted As AirtimeVendorsCompletedEventHandler
        
        Public Event AirtimeVoucherCodesCompleted As AirtimeVoucherCodesCompletedEventHandler
        
        Public Event VodacomPinlessValidateCompleted As VodacomPinlessValidateCompletedEventHandler
        
        ''' <summary>
        ''' This event keeps the operation's lower-case spelling. Visual Basic names the hidden
        ''' backing field after the event by adding Event to its name, and the matching completion
        ''' method tests that field by exactly that name.
        ''' </summary>
        Public Event _8taPinlessValidateCompleted As _8taPinlessValidateCompletedEventHandler
        
        Public Event MTNPinlessValidateCompleted As MTNPinlessValidateCompletedEventHandler
        
        Public Event VodacomPinlessRechargeCompleted As VodacomPinlessRechargeCompletedEventHandler
        
        Public Event CellCPinlessRechargeCompleted As CellCPinlessRechargeCompletedEventHandler
        
        ''' <summary>
        ''' The event is named after the operation, while the blocking method returns a status-check
        ''' response type with a different name. The event and its args type follow the operation
        ''' name, so searching by the return type does not find them.
        ''' </summary>
        Public Event CellCPinlessRechargeStatusCompleted As CellCPinlessRechargeStatusCompletedEventHandler
        
        ''' <summary>
        ''' This is a separate event even though the push call returns the same response type as the
        ''' plain recharge call. A handler on the plain recharge call's Completed event never sees
        ''' push results.
        ''' </summary>
        Public Event VodacomPinlessRechargePushCompleted As VodacomPinlessRechargePushCompletedEventHandler
        
        Public Event _8TAPinlessRechargeCompleted As _8TAPinlessRechargeCompletedEventHandler
        
        Public Event MTNPinlessRechargeCompleted As MTNPinlessRechargeCompletedEventHandler
        
        Public Event MTNPinlessBundleRechargeCompleted As MTNPinlessBundleRechargeCompletedEventHandler
        
        Public Event GetProductResponseDataBundlesCompleted As GetProductResponseDataBundlesCompletedEventHandler
        
        Public Event GetAllDataBundlesCompleted As GetAllDataBundlesCompletedEventHandler
        
        Public Event ElectricityStartTransactionCompleted As ElectricityStartTransactionCompletedEventHandler
        
        Public Event ElectricityPrevendCompleted As ElectricityPrevendCompletedEventHandler
        
        Public Event ElectricityVendCompleted As ElectricityVendCompletedEventHandler
        
        Public Event ElectricityVendConfirmCompleted As ElectricityVendConfirmCompletedEventHandler
        
        Public Event ElectricityReprintCompleted As ElectricityReprintCompletedEventHandler
        
        ''' <summary>
        ''' The event and its args type use the operation's spelling Muncipality, while the return
        ''' types use Municipality. A rename or search has to cover both spellings.
        ''' </summary>
        Public Event MuncipalityValidateCompleted As MuncipalityValidateCompletedEventHandler
        
        Public Event MuncipalityConfirmCompleted As MuncipalityConfirmCompletedEventHandler
        
        Public Event MuncipalityReprintByRecipetNoCompleted As MuncipalityReprintByRecipetNoCompletedEventHandler
        
        ''' <summary>
        ''' This is the last event. Its args are built from the raw Results array, and any typed
        ''' access to the list belongs to GetMunicipalityListCompletedEventArgs.
        ''' </summary>
        Public Event GetMunicipalityListCompleted As GetMunicipalityListCompletedEventHandler
        
        ''' <summary>
        ''' Blocking Login. The operation name passed to Invoke must name this method, because the
        ''' base class looks up the method's SOAP attributes by that name. The object array must
        ''' follow the declared parameter order, because it is mapped by position onto the
        ''' parameters. In wrapped style each parameter name becomes a request element name, so
        ''' renaming userName or password changes the message. A SOAP fault surfaces here as a
        ''' SoapException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/Login", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal userName As String, ByVal password As String) As LoginResponseData
            ' There are no ByRef parameters, so the reply holds only the return value, at index 0.
            Dim results() As Object = Me.Invoke("Login", New Object() {userName, password})
            ' With Option Strict Off this is a runtime cast. A result of another type throws
            ' InvalidCastException, and Nothing passes through as Nothing, so callers must handle
            ' a Nothing result.
            Return CType(results(0),LoginResponseData)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state. Overlapping Login calls started this way cannot be
        ''' told apart by UserState in the event args.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal userName As String, ByVal password As String)
            ' This overload only forwards, so all start-up work lives in the three-argument
            ' overload. Any change to Login's arguments has to be made there, here, and in the
            ' blocking Login alike.
            Me.LoginAsync(userName, password, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Login without blocking. Failure and cancellation are not thrown here; they arrive
        ''' later in the Error and Cancelled members of the event args. userState is handed back
        ''' unchanged in the event args and is the key that CancelAsync takes.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal userName As String, ByVal password As String, ByVal userState As Object)
            ' The delegate is built at most once per instance. Overlapping LoginAsync calls reuse
            ' it because it holds nothing specific to one call; each call is identified only by
            ' its userState.
            If (Me.LoginOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance. The completion therefore runs on
                ' the client that started the call and raises that client's event, even when
                ' several clients exist.
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            ' The string is Login, not LoginAsync. The base class reads the SOAP settings from the
            ' method of that name, so the blocking method's attribute serves both paths. This
            ' array must match the one the blocking Login builds, element for element.
            Me.InvokeAsync("Login", New Object() {userName, password}, Me.LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async call ends. arg is the InvokeCompletedEventArgs built by the base
        ''' class. With no handler attached, the result and any error are dropped without notice.
        ''' </summary>
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            ' LoginCompletedEvent is the backing field that Visual Basic creates for the
            ' LoginCompleted event. It is Nothing while no handler is attached.
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException for an argument of any other type. This
                ' method therefore fits only the completion path that LoginAsync sets up.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on as they are. This method
                ' does no unwrapping and raises no exception.
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends no parameters. Because neither this call nor the other parameterless calls carry
        ''' any value from Login, whatever links them to a login session travels outside the SOAP
        ''' parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/Logout", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logout() As BaseResponse
            ' New Object(-1) {} is a zero-length array, the form used by every operation without
            ' parameters.
            Dim results() As Object = Me.Invoke("Logout", New Object(-1) {})
            ' Logout changes no state of this client. Url, credentials and the callback fields
            ' stay as they were, so the same instance can call Login again afterwards.
            Return CType(results(0),BaseResponse)
        End Function
        
        ''' <summary>
        ''' LogoutAsync() and LogoutAsync(Nothing) behave identically, since this overload only
        ''' forwards Nothing as the user state.
        ''' </summary>
        Public Overloads Sub LogoutAsync()
            Me.LogoutAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is typed Object, so any value can serve as this call's key, including a string
        ''' or a boxed number. The base class hands that same object back in the event args.
        ''' </summary>
        Public Overloads Sub LogoutAsync(ByVal userState As Object)
            If (Me.LogoutOperationCompleted Is Nothing) Then
                Me.LogoutOperationCompleted = AddressOf Me.OnLogoutOperationCompleted
            End If
            ' This empty array must match the blocking Logout, which also sends no parameters. The
            ' operation string, not this array, decides which method's attributes apply.
            Me.InvokeAsync("Logout", New Object(-1) {}, Me.LogoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogoutOperationCompleted(ByVal arg As Object)
            ' RaiseEvent by itself already does nothing when no handler is attached. This explicit
            ' test also skips the cast and the allocation of event args that nobody would read.
            If (Not (Me.LogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values reach the args constructor by position, in the order Results,
                ' Error, Cancelled, UserState. Every completion method in this class keeps that
                ' same order.
                RaiseEvent LogoutCompleted(Me, New LogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking Reconciliation call. It has no parameters and returns
        ''' ReconciliationResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/Reconciliation", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Reconciliation() As ReconciliationResponseData
            Dim results() As Object = Me.Invoke("Reconciliation", New Object(-1) {})
            ' The calling thread waits here until the reply is read or the base class timeout runs
            ' out. On a UI thread, ReconciliationAsync keeps the interface responsive instead. A
            ' transport failure or a timeout comes out of this blocking call as a WebException
            ' rather than a SoapException.
            Return CType(results(0),ReconciliationResponseData)
        End Function
        
        Public Overloads Sub ReconciliationAsync()
            Me.ReconciliationAsync(Nothing)
        End Sub
        
        Public Overloads Sub ReconciliationAsync(ByVal userState As Object)
            ' Callback fields are kept per operation. A pending LogoutAsync and a pending
            ' ReconciliationAsync therefore finish through their own completion methods and each
            ' raises only its own event.
            If (Me.ReconciliationOperationCompleted Is Nothing) Then
                Me.ReconciliationOperationCompleted = AddressOf Me.OnReconciliationOperationCompleted
            End If
            Me.InvokeAsync("Reconciliation", New Object(-1) {}, Me.ReconciliationOperationCompleted, userState)
        End Sub
        
        Private Sub OnReconciliationOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReconciliationCompletedEvent) Is Nothing) Then
                ' The cast result is used only to read four properties. A new args object is built
                ' for each completion, so a handler may keep it without it being overwritten by a
                ' later call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReconciliationCompleted(Me, New ReconciliationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with no parameters that returns GetMerchantDetailsResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/GetMerchantDetails", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMerchantDetails() As GetMerchantDetailsResponseData
            Dim results() As Object = Me.Invoke("GetMerchantDetails", New Object(-1) {})
            ' No reply is stored on the client, so every call makes a new request. This class
            ' keeps no cache of merchant details between calls.
            Return CType(results(0),GetMerchantDetailsResponseData)
        End Function
        
        Public Overloads Sub GetMerchantDetailsAsync()
            Me.GetMerchantDetailsAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMerchantDetailsAsync(ByVal userState As Object)
            If (Me.GetMerchantDetailsOperationCompleted Is Nothing) Then
                Me.GetMerchantDetailsOperationCompleted = AddressOf Me.OnGetMerchantDetailsOperationCompleted
            End If
            ' Nothing orders this call against UpdateMerchantDetailsAsync on the same instance, so
            ' a read started before an update may finish after it. A caller that needs the updated
            ' values can start the read from the update's Completed handler.
            Me.InvokeAsync("GetMerchantDetails", New Object(-1) {}, Me.GetMerchantDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMerchantDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMerchantDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMerchantDetailsCompleted(Me, New GetMerchantDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one MerchantDetailsEntry under the element named merchantDetails. It returns a
        ''' BaseResponse, the same type that Logout and VoucherOrderReversal return.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/UpdateMerchantDetails", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMerchantDetails(ByVal merchantDetails As MerchantDetailsEntry) As BaseResponse
            ' Invoke serializes the entry while sending and returns only after the reply is read.
            ' In this blocking form, the caller may change the entry again as soon as the call
            ' returns.
            Dim results() As Object = Me.Invoke("UpdateMerchantDetails", New Object() {merchantDetails})
            ' The declared result is only a BaseResponse, so the stored details are read back
            ' through GetMerchantDetails and not from this reply.
            Return CType(results(0),BaseResponse)
        End Function
        
        ''' <summary>
        ''' The entry is not copied before it is forwarded. The overloads and the request all refer
        ''' to the caller's own object.
        ''' </summary>
        Public Overloads Sub UpdateMerchantDetailsAsync(ByVal merchantDetails As MerchantDetailsEntry)
            Me.UpdateMerchantDetailsAsync(merchantDetails, Nothing)
        End Sub
        
        Public Overloads Sub UpdateMerchantDetailsAsync(ByVal merchantDetails As MerchantDetailsEntry, ByVal userState As Object)
            If (Me.UpdateMerchantDetailsOperationCompleted Is Nothing) Then
                Me.UpdateMerchantDetailsOperationCompleted = AddressOf Me.OnUpdateMerchantDetailsOperationCompleted
            End If
            ' InvokeAsync returns before the request has finished, and the array holds a reference
            ' to the caller's entry. Changes made to the entry before the Completed event may or
            ' may not reach the message.
            Me.InvokeAsync("UpdateMerchantDetails", New Object() {merchantDetails}, Me.UpdateMerchantDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMerchantDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateMerchantDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through as they are. A cancelled or failed update
                ' does not tell the handler whether the service applied it, and nothing in this
                ' class reads the details back afterwards.
                RaiseEvent UpdateMerchantDetailsCompleted(Me, New UpdateMerchantDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with no parameters that returns MerchantBalanceResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/MerchantBalance", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MerchantBalance() As MerchantBalanceResponseData
            Dim results() As Object = Me.Invoke("MerchantBalance", New Object(-1) {})
            ' This class holds no balance and never asks for one by itself. Any figure a caller
            ' keeps is only as recent as its last call to this method.
            Return CType(results(0),MerchantBalanceResponseData)
        End Function
        
        Public Overloads Sub MerchantBalanceAsync()
            Me.MerchantBalanceAsync(Nothing)
        End Sub
        
        Public Overloads Sub MerchantBalanceAsync(ByVal userState As Object)
            If (Me.MerchantBalanceOperationCompleted Is Nothing) Then
                Me.MerchantBalanceOperationCompleted = AddressOf Me.OnMerchantBalanceOperationCompleted
            End If
            ' Like every parameterless request, this one sends an empty array. Two
            ' MerchantBalanceAsync calls in flight are therefore told apart only by the userState
            ' each one passes.
            Me.InvokeAsync("MerchantBalance", New Object(-1) {}, Me.MerchantBalanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnMerchantBalanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.MerchantBalanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MerchantBalanceCompleted(Me, New MerchantBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the whole requestEntries array as one parameter. Because of IsNullable False on
        ''' the item attribute, Nothing entries are left out of the message instead of being sent as
        ''' nil elements. The service can therefore see fewer entries than the array holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/VoucherOrder", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherOrder(<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal requestEntries() As VoucherRequestEntry) As VoucherOrderResponseData
            ' The array is wrapped in a one-element object array. Passing requestEntries directly
            ' would spread its items across the parameter list.
            Dim results() As Object = Me.Invoke("VoucherOrder", New Object() {requestEntries})
            ' The result type is shared with VoucherOrderWithDelivery and VoucherOrderResend, so
            ' one piece of code can read the reply of any of the three.
            Return CType(results(0),VoucherOrderResponseData)
        End Function
        
        Public Overloads Sub VoucherOrderAsync(ByVal requestEntries() As VoucherRequestEntry)
            ' The array reference is forwarded unchanged. This class checks neither its length nor
            ' its items, so an empty array or Nothing reaches the serializer as it is.
            Me.VoucherOrderAsync(requestEntries, Nothing)
        End Sub
        
        Public Overloads Sub VoucherOrderAsync(ByVal requestEntries() As VoucherRequestEntry, ByVal userState As Object)
            If (Me.VoucherOrderOperationCompleted Is Nothing) Then
                Me.VoucherOrderOperationCompleted = AddressOf Me.OnVoucherOrderOperationCompleted
            End If
            ' This uses the same wrapping as the blocking form. The wrapping matters because a
            ' VoucherRequestEntry array converts to Object() by array covariance, so the unwrapped
            ' array would also compile, without any warning.
            Me.InvokeAsync("VoucherOrder", New Object() {requestEntries}, Me.VoucherOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets Error as it was reported. Nothing here retries an order or
                ' checks it afterwards, so deciding what a failed order means is left entirely to
                ' the handler.
                RaiseEvent VoucherOrderCompleted(Me, New VoucherOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same item rule as VoucherOrder, plus a DeliveryOptions parameter as the second element.
        ''' It returns VoucherOrderResponseData, the same type as VoucherOrder and
        ''' VoucherOrderResend.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/VoucherOrderWithDelivery", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherOrderWithDelivery(<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal requestEntries() As VoucherRequestEntry, ByVal deliveryOptions As DeliveryOptions) As VoucherOrderResponseData
            ' The order requestEntries then deliveryOptions must match the declared parameters.
            Dim results() As Object = Me.Invoke("VoucherOrderWithDelivery", New Object() {requestEntries, deliveryOptions})
            ' Delivery orders return the same response type as plain orders, so handling the reply
            ' needs no branch on which of the two was called.
            Return CType(results(0),VoucherOrderResponseData)
        End Function
        
        Public Overloads Sub VoucherOrderWithDeliveryAsync(ByVal requestEntries() As VoucherRequestEntry, ByVal deliveryOptions As DeliveryOptions)
            ' Unlike the calls whose arguments are all strings, these two arguments have different
            ' types. Swapping them in this forwarding call would fail to compile instead of
            ' silently misplacing values.
            Me.VoucherOrderWithDeliveryAsync(requestEntries, deliveryOptions, Nothing)
        End Sub
        
        Public Overloads Sub VoucherOrderWithDeliveryAsync(ByVal requestEntries() As VoucherRequestEntry, ByVal deliveryOptions As DeliveryOptions, ByVal userState As Object)
            If (Me.VoucherOrderWithDeliveryOperationCompleted Is Nothing) Then
                Me.VoucherOrderWithDeliveryOperationCompleted = AddressOf Me.OnVoucherOrderWithDeliveryOperationCompleted
            End If
            ' deliveryOptions goes into the array as given. This class checks neither argument, so
            ' Nothing for either one reaches the serializer unchanged.
            Me.InvokeAsync("VoucherOrderWithDelivery", New Object() {requestEntries, deliveryOptions}, Me.VoucherOrderWithDeliveryOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherOrderWithDeliveryOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherOrderWithDeliveryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherOrderWithDeliveryCompleted(Me, New VoucherOrderWithDeliveryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only an orderNumber string and returns the same VoucherOrderResponseData type as a
        ''' new order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/VoucherOrderResend", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherOrderResend(ByVal orderNumber As String) As VoucherOrderResponseData
            Dim results() As Object = Me.Invoke("VoucherOrderResend", New Object() {orderNumber})
            ' The order number is the only link to the earlier order that this request carries. An
            ' empty or wrong number is not caught before sending.
            Return CType(results(0),VoucherOrderResponseData)
        End Function
        
        Public Overloads Sub VoucherOrderResendAsync(ByVal orderNumber As String)
            ' The call is forwarded with no user state. Two resends of different orders started
            ' this way can be told apart in their handlers only by the contents of the replies.
            Me.VoucherOrderResendAsync(orderNumber, Nothing)
        End Sub
        
        Public Overloads Sub VoucherOrderResendAsync(ByVal orderNumber As String, ByVal userState As Object)
            If (Me.VoucherOrderResendOperationCompleted Is Nothing) Then
                Me.VoucherOrderResendOperationCompleted = AddressOf Me.OnVoucherOrderResendOperationCompleted
            End If
            Me.InvokeAsync("VoucherOrderResend", New Object() {orderNumber}, Me.VoucherOrderResendOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherOrderResendOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherOrderResendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherOrderResendCompleted(Me, New VoucherOrderResendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an orderNumber string and returns only a BaseResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/VoucherOrderReversal", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherOrderReversal(ByVal orderNumber As String) As BaseResponse
            Dim results() As Object = Me.Invoke("VoucherOrderReversal", New Object() {orderNumber})
            ' A reversal reply carries only a BaseResponse, unlike a resend of the same
            ' orderNumber. Code that switches between the two must not expect voucher data here.
            Return CType(results(0),BaseResponse)
        End Function
        
        Public Overloads Sub VoucherOrderReversalAsync(ByVal orderNumber As String)
            Me.VoucherOrderReversalAsync(orderNumber, Nothing)
        End Sub
        
        Public Overloads Sub VoucherOrderReversalAsync(ByVal orderNumber As String, ByVal userState As Object)
            If (Me.VoucherOrderReversalOperationCompleted Is Nothing) Then
                Me.VoucherOrderReversalOperationCompleted = AddressOf Me.OnVoucherOrderReversalOperationCompleted
            End If
            ' CancelAsync stops the call on the client side. A cancelled reversal may already have
            ' been sent, so a Cancelled result does not show whether the order was reversed.
            Me.InvokeAsync("VoucherOrderReversal", New Object() {orderNumber}, Me.VoucherOrderReversalOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherOrderReversalOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherOrderReversalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherOrderReversalCompleted(Me, New VoucherOrderReversalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a single StockLevelType value under the element named levelType. It returns
        ''' VoucherStockLevelsResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/VoucherStockLevels", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherStockLevels(ByVal levelType As StockLevelType) As VoucherStockLevelsResponseData
            Dim results() As Object = Me.Invoke("VoucherStockLevels", New Object() {levelType})
            ' levelType is placed in the object array and sent under the element levelType. Which
            ' values are allowed is set by the StockLevelType type, not by this class.
            Return CType(results(0),VoucherStockLevelsResponseData)
        End Function
        
        Public Overloads Sub VoucherStockLevelsAsync(ByVal levelType As StockLevelType)
            Me.VoucherStockLevelsAsync(levelType, Nothing)
        End Sub
        
        Public Overloads Sub VoucherStockLevelsAsync(ByVal levelType As StockLevelType, ByVal userState As Object)
            If (Me.VoucherStockLevelsOperationCompleted Is Nothing) Then
                Me.VoucherStockLevelsOperationCompleted = AddressOf Me.OnVoucherStockLevelsOperationCompleted
            End If
            ' Sending the same levelType twice starts two independent requests. Nothing here
            ' merges or caches stock-level calls.
            Me.InvokeAsync("VoucherStockLevels", New Object() {levelType}, Me.VoucherStockLevelsOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherStockLevelsOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherStockLevelsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherStockLevelsCompleted(Me, New VoucherStockLevelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with no parameters that returns AirtimeVendorsResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/AirtimeVendors", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AirtimeVendors() As AirtimeVendorsResponseData
            Dim results() As Object = Me.Invoke("AirtimeVendors", New Object(-1) {})
            ' Repeated calls send identical requests, since there are no parameters. Nothing in
            ' this class reuses an earlier vendor list.
            Return CType(results(0),AirtimeVendorsResponseData)
        End Function
        
        Public Overloads Sub AirtimeVendorsAsync()
            Me.AirtimeVendorsAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The single-argument overload takes Object, so any one value passed here becomes
        ''' userState. This operation has no parameters it could be mistaken for.
        ''' </summary>
        Public Overloads Sub AirtimeVendorsAsync(ByVal userState As Object)
            If (Me.AirtimeVendorsOperationCompleted Is Nothing) Then
                Me.AirtimeVendorsOperationCompleted = AddressOf Me.OnAirtimeVendorsOperationCompleted
            End If
            Me.InvokeAsync("AirtimeVendors", New Object(-1) {}, Me.AirtimeVendorsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAirtimeVendorsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AirtimeVendorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AirtimeVendorsCompleted(Me, New AirtimeVendorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with no parameters that returns AirtimeVoucherCodesResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/AirtimeVoucherCodes", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AirtimeVoucherCodes() As AirtimeVoucherCodesResponseData
            Dim results() As Object = Me.Invoke("AirtimeVoucherCodes", New Object(-1) {})
            ' The codes are fetched fresh on every call. The vendor list and the code list come
            ' from separate requests, so a caller holding both may have read them at different
            ' moments.
            Return CType(results(0),AirtimeVoucherCodesResponseData)
        End Function
        
        Public Overloads Sub AirtimeVoucherCodesAsync()
            Me.AirtimeVoucherCodesAsync(Nothing)
        End Sub
        
        Public Overloads Sub AirtimeVoucherCodesAsync(ByVal userState As Object)
            If (Me.AirtimeVoucherCodesOperationCompleted Is Nothing) Then
                Me.AirtimeVoucherCodesOperationCompleted = AddressOf Me.OnAirtimeVoucherCodesOperationCompleted
            End If
            Me.InvokeAsync("AirtimeVoucherCodes", New Object(-1) {}, Me.AirtimeVoucherCodesOperationCompleted, userState)
        End Sub
        
        Private Sub OnAirtimeVoucherCodesOperationCompleted(ByVal arg As Object)
            If (Not (Me.AirtimeVoucherCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AirtimeVoucherCodesCompleted(Me, New AirtimeVoucherCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All four parameters are strings, so this class checks no format or value. Because every
        ''' argument is a String, arguments passed in the wrong order still compile and go out under
        ''' the wrong element names. The order is transactionRef, rechargeType, msisdn,
        ''' denomination.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/VodacomPinlessValidate", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VodacomPinlessValidate(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As VodacomPinlessValidateResponseData
            Dim results() As Object = Me.Invoke("VodacomPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination})
            ' This class does not inspect the reply. A refusal inside the reply arrives as a
            ' normal return value, and only a SOAP fault or a transport failure becomes an
            ' exception.
            Return CType(results(0),VodacomPinlessValidateResponseData)
        End Function
        
        Public Overloads Sub VodacomPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            ' Any fifth argument selects the overload with userState, because that parameter is
            ' Object. Calls with four strings and calls with five values therefore never bind to
            ' the same overload.
            Me.VodacomPinlessValidateAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub VodacomPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.VodacomPinlessValidateOperationCompleted Is Nothing) Then
                Me.VodacomPinlessValidateOperationCompleted = AddressOf Me.OnVodacomPinlessValidateOperationCompleted
            End If
            ' The positions are transactionRef 0, rechargeType 1, msisdn 2 and denomination 3, as
            ' in the blocking call. Reordering only one of the two arrays would make the async and
            ' blocking paths send different values under the same element names.
            Me.InvokeAsync("VodacomPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me.VodacomPinlessValidateOperationCompleted, userState)
        End Sub
        
        Private Sub OnVodacomPinlessValidateOperationCompleted(ByVal arg As Object)
            If (Not (Me.VodacomPinlessValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion method runs once for each InvokeAsync call, so the event fires
                ' once per started validation when a handler is attached.
                RaiseEvent VodacomPinlessValidateCompleted(Me, New VodacomPinlessValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name is sent exactly as written, including its case. This one is
        ''' _8taPinlessValidate, while the recharge operation is _8TAPinlessRecharge and the return
        ''' type is _8TAPinlessValidateResponseData. Keep each name as it stands. The parameter
        ''' order is the same as VodacomPinlessValidate.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/_8taPinlessValidate", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _8taPinlessValidate(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As _8TAPinlessValidateResponseData
            Dim results() As Object = Me.Invoke("_8taPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination})
            ' Visual Basic ignores case in identifiers, so the mixed case of the method and type
            ' names means nothing to the compiler. Only the quoted strings and the attribute carry
            ' the case into the message.
            Return CType(results(0),_8TAPinlessValidateResponseData)
        End Function
        
        Public Overloads Sub _8taPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me._8taPinlessValidateAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub _8taPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me._8taPinlessValidateOperationCompleted Is Nothing) Then
                Me._8taPinlessValidateOperationCompleted = AddressOf Me.On_8taPinlessValidateOperationCompleted
            End If
            ' This uses the same four positions as the validate call above. Only the operation
            ' string differs, so code copied between these blocks must change that string
            ' everywhere it appears.
            Me.InvokeAsync("_8taPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me._8taPinlessValidateOperationCompleted, userState)
        End Sub
        
        Private Sub On_8taPinlessValidateOperationCompleted(ByVal arg As Object)
            If (Not (Me._8taPinlessValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args type keeps the operation's lower-case spelling, while the result type
                ' uses upper case. Both names are used as they stand.
                RaiseEvent _8taPinlessValidateCompleted(Me, New _8taPinlessValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four string parameters, in the same order, as the other pinless validate calls. It
        ''' returns MTNPinlessValidateResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/MTNPinlessValidate", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MTNPinlessValidate(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As MTNPinlessValidateResponseData
            Dim results() As Object = Me.Invoke("MTNPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination})
            ' The same four strings produce a different result type for each network's validate
            ' call. The replies cannot be read through one typed variable unless those types share
            ' something this file does not show.
            Return CType(results(0),MTNPinlessValidateResponseData)
        End Function
        
        Public Overloads Sub MTNPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me.MTNPinlessValidateAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub MTNPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.MTNPinlessValidateOperationCompleted Is Nothing) Then
                Me.MTNPinlessValidateOperationCompleted = AddressOf Me.OnMTNPinlessValidateOperationCompleted
            End If
            ' Nothing in this class links a validation to a later recharge. Any transactionRef
            ' shared between the two has to be passed by the caller to each call.
            Me.InvokeAsync("MTNPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me.MTNPinlessValidateOperationCompleted, userState)
        End Sub
        
        Private Sub OnMTNPinlessValidateOperationCompleted(ByVal arg As Object)
            If (Not (Me.MTNPinlessValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MTNPinlessValidateCompleted(Me, New MTNPinlessValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and order as VodacomPinlessValidate. It returns
        ''' VodacomPinlessRechargeResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/VodacomPinlessRecharge", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VodacomPinlessRecharge(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As VodacomPinlessRechargeResponseData
            Dim results() As Object = Me.Invoke("VodacomPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination})
            ' A recharge returns its own response type, distinct from the validate response, even
            ' though both take the same four strings in the same order.
            Return CType(results(0),VodacomPinlessRechargeResponseData)
        End Function
        
        Public Overloads Sub VodacomPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me.VodacomPinlessRechargeAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub VodacomPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.VodacomPinlessRechargeOperationCompleted Is Nothing) Then
                Me.VodacomPinlessRechargeOperationCompleted = AddressOf Me.OnVodacomPinlessRechargeOperationCompleted
            End If
            ' A recharge cancelled through CancelAsync may already have been sent. Cancelled on
            ' its event therefore does not show whether the recharge happened.
            Me.InvokeAsync("VodacomPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me.VodacomPinlessRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnVodacomPinlessRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.VodacomPinlessRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VodacomPinlessRechargeCompleted(Me, New VodacomPinlessRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three strings and has no rechargeType. The order is transactionRef, msisdn,
        ''' denomination, which differs from the four-parameter recharge calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/CellCPinlessRecharge", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CellCPinlessRecharge(ByVal transactionRef As String, ByVal msisdn As String, ByVal denomination As String) As CellCPinlessRechargeResponseData
            Dim results() As Object = Me.Invoke("CellCPinlessRecharge", New Object() {transactionRef, msisdn, denomination})
            ' The positions are transactionRef 0, msisdn 1 and denomination 2. A call copied from
            ' a four-parameter recharge would put rechargeType where msisdn belongs and still
            ' compile, because every argument is a string.
            Return CType(results(0),CellCPinlessRechargeResponseData)
        End Function
        
        Public Overloads Sub CellCPinlessRechargeAsync(ByVal transactionRef As String, ByVal msisdn As String, ByVal denomination As String)
            Me.CellCPinlessRechargeAsync(transactionRef, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub CellCPinlessRechargeAsync(ByVal transactionRef As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.CellCPinlessRechargeOperationCompleted Is Nothing) Then
                Me.CellCPinlessRechargeOperationCompleted = AddressOf Me.OnCellCPinlessRechargeOperationCompleted
            End If
            ' The three-element array must keep the blocking form's order. The status call below
            ' names its reference parameter differently, so passing the same value to both means
            ' mapping it to a different parameter name.
            Me.InvokeAsync("CellCPinlessRecharge", New Object() {transactionRef, msisdn, denomination}, Me.CellCPinlessRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnCellCPinlessRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.CellCPinlessRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CellCPinlessRechargeCompleted(Me, New CellCPinlessRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is named transactionReference, not transactionRef. In wrapped style that
        ''' name is the element sent, so it must not be aligned with the other methods.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/CellCPinlessRechargeStatus", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CellCPinlessRechargeStatus(ByVal transactionReference As String) As CellCStatusCheckResponseData
            Dim results() As Object = Me.Invoke("CellCPinlessRechargeStatus", New Object() {transactionReference})
            ' The one string is sent under the element transactionReference. A value used as
            ' transactionRef elsewhere can be passed here unchanged; only the element name in the
            ' message differs.
            Return CType(results(0),CellCStatusCheckResponseData)
        End Function
        
        Public Overloads Sub CellCPinlessRechargeStatusAsync(ByVal transactionReference As String)
            Me.CellCPinlessRechargeStatusAsync(transactionReference, Nothing)
        End Sub
        
        Public Overloads Sub CellCPinlessRechargeStatusAsync(ByVal transactionReference As String, ByVal userState As Object)
            If (Me.CellCPinlessRechargeStatusOperationCompleted Is Nothing) Then
                Me.CellCPinlessRechargeStatusOperationCompleted = AddressOf Me.OnCellCPinlessRechargeStatusOperationCompleted
            End If
            Me.InvokeAsync("CellCPinlessRechargeStatus", New Object() {transactionReference}, Me.CellCPinlessRechargeStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnCellCPinlessRechargeStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.CellCPinlessRechargeStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args type is named after the operation and not after the status-check result
                ' type it eventually holds.
                RaiseEvent CellCPinlessRechargeStatusCompleted(Me, New CellCPinlessRechargeStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only transactionRef. It returns the same VodacomPinlessRechargeResponseData type
        ''' as VodacomPinlessRecharge.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/VodacomPinlessRechargePush", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VodacomPinlessRechargePush(ByVal transactionRef As String) As VodacomPinlessRechargeResponseData
            Dim results() As Object = Me.Invoke("VodacomPinlessRechargePush", New Object() {transactionRef})
            ' This takes one string where the plain recharge call takes four. The reply has the
            ' same type, so a handler can process both with shared code, even though their
            ' Completed events are separate.
            Return CType(results(0),VodacomPinlessRechargeResponseData)
        End Function
        
        Public Overloads Sub VodacomPinlessRechargePushAsync(ByVal transactionRef As String)
            Me.VodacomPinlessRechargePushAsync(transactionRef, Nothing)
        End Sub
        
        Public Overloads Sub VodacomPinlessRechargePushAsync(ByVal transactionRef As String, ByVal userState As Object)
            If (Me.VodacomPinlessRechargePushOperationCompleted Is Nothing) Then
                Me.VodacomPinlessRechargePushOperationCompleted = AddressOf Me.OnVodacomPinlessRechargePushOperationCompleted
            End If
            Me.InvokeAsync("VodacomPinlessRechargePush", New Object() {transactionRef}, Me.VodacomPinlessRechargePushOperationCompleted, userState)
        End Sub
        
        Private Sub OnVodacomPinlessRechargePushOperationCompleted(ByVal arg As Object)
            If (Not (Me.VodacomPinlessRechargePushCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VodacomPinlessRechargePushCompleted(Me, New VodacomPinlessRechargePushCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Operation name and case as written. The order is transactionRef, rechargeType, msisdn,
        ''' denomination.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/_8TAPinlessRecharge", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _8TAPinlessRecharge(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As _8TAPinlessRechargeResponseData
            Dim results() As Object = Me.Invoke("_8TAPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination})
            ' This block uses the upper-case form in the operation string, the action and the
            ' method name, where the validate block uses the lower-case form. Each block is
            ' consistent with itself, so code copied between them must keep each block's own case.
            Return CType(results(0),_8TAPinlessRechargeResponseData)
        End Function
        
        Public Overloads Sub _8TAPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me._8TAPinlessRechargeAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub _8TAPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me._8TAPinlessRechargeOperationCompleted Is Nothing) Then
                ' The completion method is private and is reached only through this delegate. Like
                ' all the others, it is bound once per instance.
                Me._8TAPinlessRechargeOperationCompleted = AddressOf Me.On_8TAPinlessRechargeOperationCompleted
            End If
            Me.InvokeAsync("_8TAPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me._8TAPinlessRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub On_8TAPinlessRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me._8TAPinlessRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The upper-case spelling runs through the event, the args type and the backing
                ' field tested above, matching the operation name of this block.
                RaiseEvent _8TAPinlessRechargeCompleted(Me, New _8TAPinlessRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four string parameters as the other recharge calls. It returns
        ''' MTNPinlessRechargeResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/MTNPinlessRecharge", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MTNPinlessRecharge(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As MTNPinlessRechargeResponseData
            Dim results() As Object = Me.Invoke("MTNPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination})
            ' The same response type also comes back from the bundle recharge call below, so one
            ' reader serves both replies.
            Return CType(results(0),MTNPinlessRechargeResponseData)
        End Function
        
        Public Overloads Sub MTNPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me.MTNPinlessRechargeAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub MTNPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.MTNPinlessRechargeOperationCompleted Is Nothing) Then
                Me.MTNPinlessRechargeOperationCompleted = AddressOf Me.OnMTNPinlessRechargeOperationCompleted
            End If
            ' Like the blocking form, this sends four strings. Nothing in this class checks
            ' denomination or msisdn before the request goes out.
            Me.InvokeAsync("MTNPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me.MTNPinlessRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnMTNPinlessRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.MTNPinlessRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MTNPinlessRechargeCompleted(Me, New MTNPinlessRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BundleID sits third, between rechargeType and msisdn. Since all five are strings, a
        ''' caller that swaps BundleID and msisdn still compiles and sends each value under the
        ''' other's element. It returns the same MTNPinlessRechargeResponseData type as
        ''' MTNPinlessRecharge.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/MTNPinlessBundleRecharge", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MTNPinlessBundleRecharge(ByVal transactionRef As String, ByVal rechargeType As String, ByVal BundleID As String, ByVal msisdn As String, ByVal denomination As String) As MTNPinlessRechargeResponseData
            Dim results() As Object = Me.Invoke("MTNPinlessBundleRecharge", New Object() {transactionRef, rechargeType, BundleID, msisdn, denomination})
            ' The positions are transactionRef 0, rechargeType 1, BundleID 2, msisdn 3 and
            ' denomination 4. Compared with the four-parameter recharge, msisdn moves from
            ' position 2 to position 3.
            Return CType(results(0),MTNPinlessRechargeResponseData)
        End Function
        
        Public Overloads Sub MTNPinlessBundleRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal BundleID As String, ByVal msisdn As String, ByVal denomination As String)
            Me.MTNPinlessBundleRechargeAsync(transactionRef, rechargeType, BundleID, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub MTNPinlessBundleRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal BundleID As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.MTNPinlessBundleRechargeOperationCompleted Is Nothing) Then
                Me.MTNPinlessBundleRechargeOperationCompleted = AddressOf Me.OnMTNPinlessBundleRechargeOperationCompleted
            End If
            ' This uses the same five positions as the blocking form. BundleID is sent as the
            ' caller gives it, including Nothing, since this class checks none of the five values.
            Me.InvokeAsync("MTNPinlessBundleRecharge", New Object() {transactionRef, rechargeType, BundleID, msisdn, denomination}, Me.MTNPinlessBundleRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnMTNPinlessBundleRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.MTNPinlessBundleRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MTNPinlessBundleRechargeCompleted(Me, New MTNPinlessBundleRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one SmsOrBundle value and returns ListGetProductResponseDataBundles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/GetProductResponseDataBundles", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductResponseDataBundles(ByVal smsOrBundle As SmsOrBundle) As ListGetProductResponseDataBundles
            Dim results() As Object = Me.Invoke("GetProductResponseDataBundles", New Object() {smsOrBundle})
            ' ListGetProductResponseDataBundles does not follow the ResponseData naming of the
            ' other results. GetAllDataBundles returns the same type.
            Return CType(results(0),ListGetProductResponseDataBundles)
        End Function
        
        Public Overloads Sub GetProductResponseDataBundlesAsync(ByVal smsOrBundle As SmsOrBundle)
            Me.GetProductResponseDataBundlesAsync(smsOrBundle, Nothing)
        End Sub
        
        Public Overloads Sub GetProductResponseDataBundlesAsync(ByVal smsOrBundle As SmsOrBundle, ByVal userState As Object)
            If (Me.GetProductResponseDataBundlesOperationCompleted Is Nothing) Then
                Me.GetProductResponseDataBundlesOperationCompleted = AddressOf Me.OnGetProductResponseDataBundlesOperationCompleted
            End If
            ' smsOrBundle is placed in the array as given. Which values are allowed is defined by
            ' the SmsOrBundle type, not here.
            Me.InvokeAsync("GetProductResponseDataBundles", New Object() {smsOrBundle}, Me.GetProductResponseDataBundlesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProductResponseDataBundlesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetProductResponseDataBundlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductResponseDataBundlesCompleted(Me, New GetProductResponseDataBundlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same SmsOrBundle value as GetProductResponseDataBundles, plus a network string second.
        ''' It returns the same ListGetProductResponseDataBundles type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/GetAllDataBundles", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllDataBundles(ByVal smsOrBundle As SmsOrBundle, ByVal network As String) As ListGetProductResponseDataBundles
            Dim results() As Object = Me.Invoke("GetAllDataBundles", New Object() {smsOrBundle, network})
            ' network is a plain string in second place. This class checks nothing about it, so
            ' Nothing or an unknown network is passed on as given.
            Return CType(results(0),ListGetProductResponseDataBundles)
        End Function
        
        Public Overloads Sub GetAllDataBundlesAsync(ByVal smsOrBundle As SmsOrBundle, ByVal network As String)
            Me.GetAllDataBundlesAsync(smsOrBundle, network, Nothing)
        End Sub
        
        Public Overloads Sub GetAllDataBundlesAsync(ByVal smsOrBundle As SmsOrBundle, ByVal network As String, ByVal userState As Object)
            If (Me.GetAllDataBundlesOperationCompleted Is Nothing) Then
                Me.GetAllDataBundlesOperationCompleted = AddressOf Me.OnGetAllDataBundlesOperationCompleted
            End If
            ' The two-element array keeps the blocking order, smsOrBundle then network. Because
            ' these two arguments have different types, a swap in the forwarding overload would
            ' fail to compile.
            Me.InvokeAsync("GetAllDataBundles", New Object() {smsOrBundle, network}, Me.GetAllDataBundlesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllDataBundlesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllDataBundlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllDataBundlesCompleted(Me, New GetAllDataBundlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only transactionRef and returns ElectricityStartTransactionResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/ElectricityStartTransaction", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ElectricityStartTransaction(ByVal transactionRef As String) As ElectricityStartTransactionResponseData
            Dim results() As Object = Me.Invoke("ElectricityStartTransaction", New Object() {transactionRef})
            ' No transaction state is kept on the client, and the later electricity calls in this
            ' class do not read this reply. Any value from it has to be carried by the caller into
            ' those calls.
            Return CType(results(0),ElectricityStartTransactionResponseData)
        End Function
        
        Public Overloads Sub ElectricityStartTransactionAsync(ByVal transactionRef As String)
            Me.ElectricityStartTransactionAsync(transactionRef, Nothing)
        End Sub
        
        Public Overloads Sub ElectricityStartTransactionAsync(ByVal transactionRef As String, ByVal userState As Object)
            If (Me.ElectricityStartTransactionOperationCompleted Is Nothing) Then
                Me.ElectricityStartTransactionOperationCompleted = AddressOf Me.OnElectricityStartTransactionOperationCompleted
            End If
            ' Starting this call asynchronously does not hold back a prevend or vend started on
            ' the same instance. Nothing here enforces an order among the electricity calls.
            Me.InvokeAsync("ElectricityStartTransaction", New Object() {transactionRef}, Me.ElectricityStartTransactionOperationCompleted, userState)
        End Sub
        
        Private Sub OnElectricityStartTransactionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ElectricityStartTransactionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get this reply only in the form the args type holds it. A value needed
                ' for the next electricity call has to be taken from the handler, since this class
                ' passes nothing forward.
                RaiseEvent ElectricityStartTransactionCompleted(Me, New ElectricityStartTransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ten string parameters in a fixed order: transactionRef, product, meterNumber, amount,
        ''' Track2Data, SGC, TT, TI, KRN, ALG. amount is a string, so no numeric check happens here.
        ''' It returns ElectricityVendResponseData, the type shared by Prevend, Vend, VendConfirm
        ''' and Reprint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/ElectricityPrevend", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ElectricityPrevend(ByVal transactionRef As String, ByVal product As String, ByVal meterNumber As String, ByVal amount As String, ByVal Track2Data As String, ByVal SGC As String, ByVal TT As String, ByVal TI As String, ByVal KRN As String, ByVal ALG As String) As ElectricityVendResponseData
            ' The array order must follow the ten declared parameters exactly. Each position is
            ' sent under that parameter's element name.
            Dim results() As Object = Me.Invoke("ElectricityPrevend", New Object() {transactionRef, product, meterNumber, amount, Track2Data, SGC, TT, TI, KRN, ALG})
            ' A prevend reply has the same type as a vend, a confirm and a reprint reply. Code
            ' that reads it must know from context which call produced it.
            Return CType(results(0),ElectricityVendResponseData)
        End Function
        
        Public Overloads Sub ElectricityPrevendAsync(ByVal transactionRef As String, ByVal product As String, ByVal meterNumber As String, ByVal amount As String, ByVal Track2Data As String, ByVal SGC As String, ByVal TT As String, ByVal TI As String, ByVal KRN As String, ByVal ALG As String)
            ' This passes eleven arguments, the last being Nothing. With ten strings before an
            ' Object, a misplaced string still binds to some parameter and compiles.
            Me.ElectricityPrevendAsync(transactionRef, product, meterNumber, amount, Track2Data, SGC, TT, TI, KRN, ALG, Nothing)
        End Sub
        
        Public Overloads Sub ElectricityPrevendAsync(ByVal transactionRef As String, ByVal product As String, ByVal meterNumber As String, ByVal amount As String, ByVal Track2Data As String, ByVal SGC As String, ByVal TT As String, ByVal TI As String, ByVal KRN As String, ByVal ALG As String, ByVal userState As Object)
            If (Me.ElectricityPrevendOperationCompleted Is Nothing) Then
                Me.ElectricityPrevendOperationCompleted = AddressOf Me.OnElectricityPrevendOperationCompleted
            End If
            ' Positions 0 to 9 follow the blocking form exactly. With ten strings, one shifted
            ' value moves every later value into the wrong element. For example, if one value is
            ' dropped, Track2Data goes out in the amount element and ALG's element is left with
            ' nothing.
            Me.InvokeAsync("ElectricityPrevend", New Object() {transactionRef, product, meterNumber, amount, Track2Data, SGC, TT, TI, KRN, ALG}, Me.ElectricityPrevendOperationCompleted, userState)
        End Sub
        
        Private Sub OnElectricityPrevendOperationCompleted(ByVal arg As Object)
            If (Not (Me.ElectricityPrevendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ElectricityPrevendCompleted(Me, New ElectricityPrevendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two supplier values come first and transactionRef comes third.
        ''' ElectricityVendConfirm instead puts transactionRef first, so the two calls cannot share
        ''' an argument order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/ElectricityVend", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ElectricityVend(ByVal suppliertransactionRef As String, ByVal supplierSession As String, ByVal transactionRef As String, ByVal meterNumber As String, ByVal amount As String) As ElectricityVendResponseData
            ' The positions are suppliertransactionRef 0, supplierSession 1, transactionRef 2,
            ' meterNumber 3 and amount 4. Compared with Prevend, transactionRef moves from
            ' position 0 to 2 and meterNumber from 2 to 3.
            Dim results() As Object = Me.Invoke("ElectricityVend", New Object() {suppliertransactionRef, supplierSession, transactionRef, meterNumber, amount})
            Return CType(results(0),ElectricityVendResponseData)
        End Function
        
        Public Overloads Sub ElectricityVendAsync(ByVal suppliertransactionRef As String, ByVal supplierSession As String, ByVal transactionRef As String, ByVal meterNumber As String, ByVal amount As String)
            Me.ElectricityVendAsync(suppliertransactionRef, supplierSession, transactionRef, meterNumber, amount, Nothing)
        End Sub
        
        Public Overloads Sub ElectricityVendAsync(ByVal suppliertransactionRef As String, ByVal supplierSession As String, ByVal transactionRef As String, ByVal meterNumber As String, ByVal amount As String, ByVal userState As Object)
            If (Me.ElectricityVendOperationCompleted Is Nothing) Then
                Me.ElectricityVendOperationCompleted = AddressOf Me.OnElectricityVendOperationCompleted
            End If
            ' The five-element array keeps the blocking order. Copying it from Prevend, which
            ' starts with transactionRef, would send that reference as suppliertransactionRef.
            Me.InvokeAsync("ElectricityVend", New Object() {suppliertransactionRef, supplierSession, transactionRef, meterNumber, amount}, Me.ElectricityVendOperationCompleted, userState)
        End Sub
        
        Private Sub OnElectricityVendOperationCompleted(ByVal arg As Object)
            If (Not (Me.ElectricityVendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ElectricityVendCompleted(Me, New ElectricityVendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The order is transactionRef, suppliertransactionRef, supplierSession. Note that
        ''' transactionRef is first here, unlike ElectricityVend and ElectricityReprint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/ElectricityVendConfirm", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ElectricityVendConfirm(ByVal transactionRef As String, ByVal suppliertransactionRef As String, ByVal supplierSession As String) As ElectricityVendResponseData
            ' The positions are transactionRef 0, suppliertransactionRef 1 and supplierSession 2.
            ' Example: reusing the vend call's first three arguments unchanged would send the
            ' supplier reference as transactionRef, the session as suppliertransactionRef and
            ' transactionRef as supplierSession.
            Dim results() As Object = Me.Invoke("ElectricityVendConfirm", New Object() {transactionRef, suppliertransactionRef, supplierSession})
            Return CType(results(0),ElectricityVendResponseData)
        End Function
        
        Public Overloads Sub ElectricityVendConfirmAsync(ByVal transactionRef As String, ByVal suppliertransactionRef As String, ByVal supplierSession As String)
            Me.ElectricityVendConfirmAsync(transactionRef, suppliertransactionRef, supplierSession, Nothing)
        End Sub
        
        Public Overloads Sub ElectricityVendConfirmAsync(ByVal transactionRef As String, ByVal suppliertransactionRef As String, ByVal supplierSession As String, ByVal userState As Object)
            If (Me.ElectricityVendConfirmOperationCompleted Is Nothing) Then
                Me.ElectricityVendConfirmOperationCompleted = AddressOf Me.OnElectricityVendConfirmOperationCompleted
            End If
            ' Same three positions as the blocking form. The confirm call shares its result type
            ' with vend, so a handler cannot tell the two replies apart by type alone.
            Me.InvokeAsync("ElectricityVendConfirm", New Object() {transactionRef, suppliertransactionRef, supplierSession}, Me.ElectricityVendConfirmOperationCompleted, userState)
        End Sub
        
        Private Sub OnElectricityVendConfirmOperationCompleted(ByVal arg As Object)
            If (Not (Me.ElectricityVendConfirmCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ElectricityVendConfirmCompleted(Me, New ElectricityVendConfirmCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same leading order as ElectricityVend (suppliertransactionRef, supplierSession,
        ''' transactionRef, meterNumber) but without amount.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/ElectricityReprint", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ElectricityReprint(ByVal suppliertransactionRef As String, ByVal supplierSession As String, ByVal transactionRef As String, ByVal meterNumber As String) As ElectricityVendResponseData
            ' This keeps the vend call's first four positions and drops amount. The vend argument
            ' list without its last value fits here unchanged.
            Dim results() As Object = Me.Invoke("ElectricityReprint", New Object() {suppliertransactionRef, supplierSession, transactionRef, meterNumber})
            Return CType(results(0),ElectricityVendResponseData)
        End Function
        
        Public Overloads Sub ElectricityReprintAsync(ByVal suppliertransactionRef As String, ByVal supplierSession As String, ByVal transactionRef As String, ByVal meterNumber As String)
            Me.ElectricityReprintAsync(suppliertransactionRef, supplierSession, transactionRef, meterNumber, Nothing)
        End Sub
        
        Public Overloads Sub ElectricityReprintAsync(ByVal suppliertransactionRef As String, ByVal supplierSession As String, ByVal transactionRef As String, ByVal meterNumber As String, ByVal userState As Object)
            If (Me.ElectricityReprintOperationCompleted Is Nothing) Then
                Me.ElectricityReprintOperationCompleted = AddressOf Me.OnElectricityReprintOperationCompleted
            End If
            ' The four-element array matches the blocking reprint. Nothing in this class ties a
            ' reprint to an earlier vend; the caller supplies all four values again.
            Me.InvokeAsync("ElectricityReprint", New Object() {suppliertransactionRef, supplierSession, transactionRef, meterNumber}, Me.ElectricityReprintOperationCompleted, userState)
        End Sub
        
        Private Sub OnElectricityReprintOperationCompleted(ByVal arg As Object)
            If (Not (Me.ElectricityReprintCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ElectricityReprintCompleted(Me, New ElectricityReprintCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name is sent as written. AccountNumber, AmountPaid and Municipality are
        ''' plain strings, with AmountPaid in third place. It returns
        ''' MunicipalityValidateResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/MuncipalityValidate", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MuncipalityValidate(ByVal transactionRef As String, ByVal AccountNumber As String, ByVal AmountPaid As String, ByVal Municipality As String) As MunicipalityValidateResponseData
            ' The positions are transactionRef 0, AccountNumber 1, AmountPaid 2 and Municipality
            ' 3. AmountPaid is a string, so its format is whatever the caller builds, and no
            ' conversion happens here.
            Dim results() As Object = Me.Invoke("MuncipalityValidate", New Object() {transactionRef, AccountNumber, AmountPaid, Municipality})
            Return CType(results(0),MunicipalityValidateResponseData)
        End Function
        
        Public Overloads Sub MuncipalityValidateAsync(ByVal transactionRef As String, ByVal AccountNumber As String, ByVal AmountPaid As String, ByVal Municipality As String)
            Me.MuncipalityValidateAsync(transactionRef, AccountNumber, AmountPaid, Municipality, Nothing)
        End Sub
        
        Public Overloads Sub MuncipalityValidateAsync(ByVal transactionRef As String, ByVal AccountNumber As String, ByVal AmountPaid As String, ByVal Municipality As String, ByVal userState As Object)
            If (Me.MuncipalityValidateOperationCompleted Is Nothing) Then
                Me.MuncipalityValidateOperationCompleted = AddressOf Me.OnMuncipalityValidateOperationCompleted
            End If
            ' This uses the same four positions as the blocking call. Like the electricity calls,
            ' it carries no state between validate and confirm; the caller passes transactionRef
            ' to each.
            Me.InvokeAsync("MuncipalityValidate", New Object() {transactionRef, AccountNumber, AmountPaid, Municipality}, Me.MuncipalityValidateOperationCompleted, userState)
        End Sub
        
        Private Sub OnMuncipalityValidateOperationCompleted(ByVal arg As Object)
            If (Not (Me.MuncipalityValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MuncipalityValidateCompleted(Me, New MuncipalityValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes transactionRef, ReceiptNo and acknowledgementType, all strings, in that order. It
        ''' returns MunicipalityConfirmResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/MuncipalityConfirm", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MuncipalityConfirm(ByVal transactionRef As String, ByVal ReceiptNo As String, ByVal acknowledgementType As String) As MunicipalityConfirmResponseData
            ' acknowledgementType is a free string. This class does not restrict it to any set of
            ' values.
            Dim results() As Object = Me.Invoke("MuncipalityConfirm", New Object() {transactionRef, ReceiptNo, acknowledgementType})
            Return CType(results(0),MunicipalityConfirmResponseData)
        End Function
        
        Public Overloads Sub MuncipalityConfirmAsync(ByVal transactionRef As String, ByVal ReceiptNo As String, ByVal acknowledgementType As String)
            Me.MuncipalityConfirmAsync(transactionRef, ReceiptNo, acknowledgementType, Nothing)
        End Sub
        
        Public Overloads Sub MuncipalityConfirmAsync(ByVal transactionRef As String, ByVal ReceiptNo As String, ByVal acknowledgementType As String, ByVal userState As Object)
            If (Me.MuncipalityConfirmOperationCompleted Is Nothing) Then
                Me.MuncipalityConfirmOperationCompleted = AddressOf Me.OnMuncipalityConfirmOperationCompleted
            End If
            ' Three strings in the blocking order. Nothing here checks that ReceiptNo came from an
            ' earlier validate or confirm reply.
            Me.InvokeAsync("MuncipalityConfirm", New Object() {transactionRef, ReceiptNo, acknowledgementType}, Me.MuncipalityConfirmOperationCompleted, userState)
        End Sub
        
        Private Sub OnMuncipalityConfirmOperationCompleted(ByVal arg As Object)
            If (Not (Me.MuncipalityConfirmCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MuncipalityConfirmCompleted(Me, New MuncipalityConfirmCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name is sent as written. It takes transactionRef then receiptNumber and
        ''' returns MunicipalityReprintResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/MuncipalityReprintByRecipetNo", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MuncipalityReprintByRecipetNo(ByVal transactionRef As String, ByVal receiptNumber As String) As MunicipalityReprintResponseData
            ' The parameter here is receiptNumber, while the confirm call names its receipt
            ' argument ReceiptNo. Each is an element name in its own message, so the two names
            ' cannot be unified.
            Dim results() As Object = Me.Invoke("MuncipalityReprintByRecipetNo", New Object() {transactionRef, receiptNumber})
            Return CType(results(0),MunicipalityReprintResponseData)
        End Function
        
        Public Overloads Sub MuncipalityReprintByRecipetNoAsync(ByVal transactionRef As String, ByVal receiptNumber As String)
            Me.MuncipalityReprintByRecipetNoAsync(transactionRef, receiptNumber, Nothing)
        End Sub
        
        Public Overloads Sub MuncipalityReprintByRecipetNoAsync(ByVal transactionRef As String, ByVal receiptNumber As String, ByVal userState As Object)
            If (Me.MuncipalityReprintByRecipetNoOperationCompleted Is Nothing) Then
                Me.MuncipalityReprintByRecipetNoOperationCompleted = AddressOf Me.OnMuncipalityReprintByRecipetNoOperationCompleted
            End If
            ' Same two positions as the blocking form. A reprint started asynchronously is
            ' reported through its own event, separate from the confirm event.
            Me.InvokeAsync("MuncipalityReprintByRecipetNo", New Object() {transactionRef, receiptNumber}, Me.MuncipalityReprintByRecipetNoOperationCompleted, userState)
        End Sub
        
        Private Sub OnMuncipalityReprintByRecipetNoOperationCompleted(ByVal arg As Object)
            If (Not (Me.MuncipalityReprintByRecipetNoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MuncipalityReprintByRecipetNoCompleted(Me, New MuncipalityReprintByRecipetNoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a transactionRef even though it only lists municipalities. It returns
        ''' MunicipalityListResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("TSS.CLIRetail/GetMunicipalityList", RequestNamespace:="TSS.CLIRetail/", ResponseNamespace:="TSS.CLIRetail/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMunicipalityList(ByVal transactionRef As String) As MunicipalityListResponseData
            ' The list is fetched fresh on each call. Nothing here keeps it for later use as the
            ' validate call's Municipality argument.
            Dim results() As Object = Me.Invoke("GetMunicipalityList", New Object() {transactionRef})
            Return CType(results(0),MunicipalityListResponseData)
        End Function
        
        Public Overloads Sub GetMunicipalityListAsync(ByVal transactionRef As String)
            Me.GetMunicipalityListAsync(transactionRef, Nothing)
        End Sub
        
        Public Overloads Sub GetMunicipalityListAsync(ByVal transactionRef As String, ByVal userState As Object)
            If (Me.GetMunicipalityListOperationCompleted Is Nothing) Then
                Me.GetMunicipalityListOperationCompleted = AddressOf Me.OnGetMunicipalityListOperationCompleted
            End If
            Me.InvokeAsync("GetMunicipalityList", New Object() {transactionRef}, Me.GetMunicipalityListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMunicipalityListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMunicipalityListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMunicipalityListCompleted(Me, New GetMunicipalityListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only forwards to the base class. A cancelled call is reported through its Completed
        ''' event with Cancelled set, so a handler must check Cancelled before reading any result.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This method is declared Shadows, so a call through a variable typed as the base
            ' class goes straight to the base CancelAsync. The effect is the same, since this
            ' method adds nothing.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' This decides what counts as a local endpoint, for both the constructor and the Url
        ''' setter. Only the host name and the port are checked. The scheme matters only through its
        ''' default port, and the path and query play no part.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local, and no Uri is built for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing, or the String.Empty instance, returns False before any parsing. In the
                ' Url setter, this means a missing old endpoint never counts as local, so the
                ' reset cannot trigger from it.
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw UriFormatException. That
            ' exception reaches whoever set the URL.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port, or the scheme default when none is given: 80 for http,
            ' 443 for https. A URL without a port is therefore never treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Example: http with host LOCALHOST and port 5000 gives 5000, which is at least
                ' 1024, and a case-insensitive host match, so the result is True. A numeric
                ' loopback address with the same port fails the host test, because the comparison
                ' is by name only.
                Return true
            End If
            ' This is reached for every parsed URL that fails either test, such as localhost on
            ' port 1023 or any other host on any port.
            Return false
        End Function
    End Class
    
End Namespace
