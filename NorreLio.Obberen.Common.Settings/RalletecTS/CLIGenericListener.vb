Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RalletecTS
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members. Breakpoints inside
    ''' them are not stopped at while stepping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CLIGenericListenerSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class CLIGenericListener
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback per operation, filled in on first use by the matching Async method. The
        ''' same pattern holds for every field down to
        ''' MerchantTransferFundsUpdateOperationCompleted.
        ''' </summary>
        Private FundsTransferInterMerchantOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the delegate to OnLoginOperationCompleted after the first LoginAsync call. It
        ''' stays Nothing on an instance used only through the synchronous Login.
        ''' </summary>
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by LogoutAsync. Logout and the other parameterless operations still each need
        ''' their own field, because each callback raises a different event.
        ''' </summary>
        Private LogoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReconciliationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMerchantDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMerchantBalanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMerchantDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback for MerchantBalanceAsync, separate from
        ''' GetMerchantBalanceOperationCompleted. The two balance operations never share a
        ''' completion path.
        ''' </summary>
        Private MerchantBalanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherOrderWithDeliveryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherOrderResendOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set on the first VoucherOrderReversalAsync call. It routes completion to
        ''' OnVoucherOrderReversalOperationCompleted and nowhere else.
        ''' </summary>
        Private VoucherOrderReversalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VoucherStockLevelsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AirtimeVendorsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AirtimeVoucherCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllDataBundlesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetProductTypeListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetProductListByTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetProductTreeByTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VodacomPinlessValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VodacomPinlessRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CellCPinlessRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CellCPinlessRechargeStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MTNPinlessValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MTNPinlessRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The leading underscore is there because a Visual Basic identifier cannot begin with a
        ''' digit. The same prefix appears on the matching event, method and completion handler.
        ''' </summary>
        Private _8TAPinlessValidateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _8TAPinlessRechargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MerchantCreditAllocationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The last callback field. MerchantTransferFundsUpdateAsync fills it, and it carries a
        ''' completion whose synchronous counterpart returns a Boolean.
        ''' </summary>
        Private MerchantTransferFundsUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' When False, a local endpoint caused UseDefaultCredentials to be set, not a caller. The
        ''' Url setter uses this to decide whether it may undo that. It starts False before the
        ''' constructor body runs.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Settings give the starting endpoint. This constructor and the Url setter are the only
        ''' places that judge whether default credentials were turned on implicitly.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so MyBase.Url and MyBase.UseDefaultCredentials hold
            ' library defaults when the settings value is applied.
            MyBase.New
            ' Assigning through the shadowed setter is harmless here. MyBase.Url is still Nothing
            ' at this point, so the first check fails and the new value is not parsed yet.
            Me.Url = My.MySettings.Default.PallComLibSt_RalletecTS_CLIGeneric
            ' This is the first place the configured URL is parsed. A malformed or relative value
            ' in settings throws UriFormatException from the constructor.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which sets
                ' useDefaultCredentialsSetExplicitly to True. The next line must come after it to
                ' put the flag back to False. With the two lines swapped the flag would stay True,
                ' and no later Url change could clear these credentials.
                Me.UseDefaultCredentials = true
                ' Marked as not explicit so that moving to a remote URL later turns these
                ' credentials back off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local starting URL the current credential setting counts as the
                ' caller's choice. A later Url change then leaves it alone, even a change from one
                ' remote host to another.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides. Code holding this object as a SoapHttpClientProtocol or
        ''' WebClientProtocol sets the base Url directly and skips the credential bookkeeping below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads the base value directly, so a URL set through a base-typed reference is
                ' also what this getter returns.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when all three hold: the old URL is
                ' local, nobody assigned UseDefaultCredentials, and the new URL is not local.
                ' Without this, credentials turned on implicitly for a localhost endpoint would
                ' still be sent once the client points at a remote host.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly, not Me.UseDefaultCredentials. Going through the
                    ' shadowed setter would mark the choice as explicit, and later Url changes
                    ' could then no longer clear it.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The URL is stored only after the test above, which needs the old MyBase.Url.
                ' Example: the base holds a localhost URL on port 8080 with implicit credentials,
                ' and value names a remote host on port 443. The test clears the credentials, then
                ' this line stores the remote URL.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is also Shadows. Setting credentials through a base-typed reference does not raise
        ''' useDefaultCredentialsSetExplicitly, so a later Url change may still turn them off.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' The value may come from the constructor, from this setter or from a base-typed
                ' reference. The getter cannot tell which.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag. Example: the constructor turned
                ' credentials on for a local URL and a caller writes True again here. The flag is
                ' now True, so pointing Url at a remote host later keeps sending default
                ' credentials.
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, marks the setting as explicit. From
                ' then on the Url setter never touches it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event fires only for calls started with the matching Async method. Synchronous
        ''' calls never raise it.
        ''' </summary>
        Public Event FundsTransferInterMerchantCompleted As FundsTransferInterMerchantCompletedEventHandler
        
        ''' <summary>
        ''' The completion method checks for a handler only when the call finishes. A handler
        ''' attached to LoginCompleted after that moment misses the result for good.
        ''' </summary>
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnLogoutOperationCompleted. Its hidden backing field
        ''' LogoutCompletedEvent is what that method tests before building event arguments.
        ''' </summary>
        Public Event LogoutCompleted As LogoutCompletedEventHandler
        
        Public Event ReconciliationCompleted As ReconciliationCompletedEventHandler
        
        Public Event GetMerchantDetailsCompleted As GetMerchantDetailsCompletedEventHandler
        
        ''' <summary>
        ''' GetMerchantBalanceCompleted and MerchantBalanceCompleted belong to different operations.
        ''' A handler on one never hears completions of the other.
        ''' </summary>
        Public Event GetMerchantBalanceCompleted As GetMerchantBalanceCompletedEventHandler
        
        Public Event UpdateMerchantDetailsCompleted As UpdateMerchantDetailsCompletedEventHandler
        
        Public Event MerchantBalanceCompleted As MerchantBalanceCompletedEventHandler
        
        Public Event VoucherOrderCompleted As VoucherOrderCompletedEventHandler
        
        Public Event VoucherOrderWithDeliveryCompleted As VoucherOrderWithDeliveryCompletedEventHandler
        
        Public Event VoucherOrderResendCompleted As VoucherOrderResendCompletedEventHandler
        
        Public Event VoucherOrderReversalCompleted As VoucherOrderReversalCompletedEventHandler
        
        Public Event VoucherStockLevelsCompleted As VoucherStockLevelsCompletedEventHandler
        
        Public Event AirtimeVendorsCompleted As AirtimeVendorsCompletedEventHandler
        
        Public Event AirtimeVoucherCodesCompleted As AirtimeVoucherCodesCompletedEventHandler
        
        Public Event GetAllDataBundlesCompleted As GetAllDataBundlesCompletedEventHandler
        
        Public Event GetProductTypeListCompleted As GetProductTypeListCompletedEventHandler
        
        Public Event GetProductListByTypeCompleted As GetProductListByTypeCompletedEventHandler
        
        Public Event GetProductTreeByTypeCompleted As GetProductTreeByTypeCompletedEventHandler
        
        Public Event VodacomPinlessValidateCompleted As VodacomPinlessValidateCompletedEventHandler
        
        Public Event VodacomPinlessRechargeCompleted As VodacomPinlessRechargeCompletedEventHandler
        
        Public Event CellCPinlessRechargeCompleted As CellCPinlessRechargeCompletedEventHandler
        
        Public Event CellCPinlessRechargeStatusCompleted As CellCPinlessRechargeStatusCompletedEventHandler
        
        Public Event MTNPinlessValidateCompleted As MTNPinlessValidateCompletedEventHandler
        
        Public Event MTNPinlessRechargeCompleted As MTNPinlessRechargeCompletedEventHandler
        
        ''' <summary>
        ''' The event name keeps the leading underscore, so handler code refers to
        ''' _8TAPinlessValidateCompleted exactly as written.
        ''' </summary>
        Public Event _8TAPinlessValidateCompleted As _8TAPinlessValidateCompletedEventHandler
        
        Public Event _8TAPinlessRechargeCompleted As _8TAPinlessRechargeCompletedEventHandler
        
        Public Event MerchantCreditAllocationCompleted As MerchantCreditAllocationCompletedEventHandler
        
        ''' <summary>
        ''' The last event, raised only for MerchantTransferFundsUpdateAsync calls. As with the
        ''' others, synchronous calls never reach it.
        ''' </summary>
        Public Event MerchantTransferFundsUpdateCompleted As MerchantTransferFundsUpdateCompletedEventHandler
        
        ''' <summary>
        ''' The action string and the request and response namespaces must match the server's
        ''' binding exactly. With Wrapped and Literal, the arguments become child elements of a
        ''' wrapper element named after the method, each element named after its parameter. Renaming
        ''' a parameter here changes the message even though the Visual Basic call sites still
        ''' compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FundsTransferInterMerchant", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FundsTransferInterMerchant(ByVal destinationAccount As String, ByVal destinationNumber As String, ByVal amount As Decimal) As FundsTransferInterMerchantResponseData
            ' Invoke looks up the SOAP metadata by this method name string. It must equal the name
            ' of the function carrying the attribute, and the array must list the arguments in
            ' parameter order. A mismatch fails at run time, not at compile time.
            Dim results() As Object = Me.Invoke("FundsTransferInterMerchant", New Object() {destinationAccount, destinationNumber, amount})
            ' Element 0 holds the deserialized return value. Server faults surface as
            ' SoapException and transport failures as WebException, both thrown from Invoke before
            ' this line.
            Return CType(results(0),FundsTransferInterMerchantResponseData)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. Such a call cannot be singled out later
        ''' through CancelAsync with a distinct state object.
        ''' </summary>
        Public Overloads Sub FundsTransferInterMerchantAsync(ByVal destinationAccount As String, ByVal destinationNumber As String, ByVal amount As Decimal)
            ' The four-argument overload does all the work, so both overloads share one callback
            ' field and one completion event.
            Me.FundsTransferInterMerchantAsync(destinationAccount, destinationNumber, amount, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion event reports a failure through its Error value rather than throwing. A
        ''' non-Nothing userState must not match that of another call still pending on this
        ''' instance, or InvokeAsync rejects the call with an ArgumentException.
        ''' </summary>
        Public Overloads Sub FundsTransferInterMerchantAsync(ByVal destinationAccount As String, ByVal destinationNumber As String, ByVal amount As Decimal, ByVal userState As Object)
            ' The callback delegate is created on first use and then reused for every later call
            ' of this operation on this instance.
            If (Me.FundsTransferInterMerchantOperationCompleted Is Nothing) Then
                ' The check and the assignment take no lock. Two threads making the first call
                ' together may each build a delegate, and either one works because both point at
                ' the same method on this instance.
                Me.FundsTransferInterMerchantOperationCompleted = AddressOf Me.OnFundsTransferInterMerchantOperationCompleted
            End If
            ' Completion is posted through the SynchronizationContext captured when the call
            ' started. On a UI thread, handlers therefore run on that UI thread.
            Me.InvokeAsync("FundsTransferInterMerchant", New Object() {destinationAccount, destinationNumber, amount}, Me.FundsTransferInterMerchantOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished FundsTransferInterMerchantAsync call, on the thread the
        ''' captured SynchronizationContext posts to. It is the only place
        ''' FundsTransferInterMerchantCompleted is raised.
        ''' </summary>
        Private Sub OnFundsTransferInterMerchantOperationCompleted(ByVal arg As Object)
            ' FundsTransferInterMerchantCompletedEvent is the hidden field behind the event. If no
            ' handler is attached when the call finishes, no event arguments are built and the
            ' result is dropped with no trace.
            If (Not (Me.FundsTransferInterMerchantCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs to this callback, so the
                ' cast cannot fail for calls started through this class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. The handler
                ' must check Error and Cancelled before relying on the result.
                RaiseEvent FundsTransferInterMerchantCompleted(Me, New FundsTransferInterMerchantCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding pattern as FundsTransferInterMerchant. The wrapper element is Login, with
        ''' children userName and password in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Login", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal userName As String, ByVal password As String) As LoginResponseData
            ' userName and password go into the request body as ordinary elements. The URL scheme
            ' decides whether the connection is encrypted.
            Dim results() As Object = Me.Invoke("Login", New Object() {userName, password})
            ' Nothing in this class stores the reply or sets a CookieContainer. Unless a caller
            ' sets one, cookies from the Login reply are not sent back on later calls.
            Return CType(results(0),LoginResponseData)
        End Function
        
        Public Overloads Sub LoginAsync(ByVal userName As String, ByVal password As String)
            ' This short overload only adds Nothing as state. Every LoginAsync call ends in the
            ' same OnLoginOperationCompleted path.
            Me.LoginAsync(userName, password, Nothing)
        End Sub
        
        Public Overloads Sub LoginAsync(ByVal userName As String, ByVal password As String, ByVal userState As Object)
            If (Me.LoginOperationCompleted Is Nothing) Then
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            ' InvokeAsync finds the SOAP metadata by the name Login, that is, from the synchronous
            ' method's attribute. The asynchronous request therefore carries the same element
            ' names and action.
            Me.InvokeAsync("Login", New Object() {userName, password}, Me.LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is the raw object array from the reply, and
                ' LoginCompletedEventArgs receives it unchanged.
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Logout reads its reply as BaseResponse, the same type UpdateMerchantDetails and
        ''' VoucherOrderReversal return, so their handlers can share code that reads results.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logout() As BaseResponse
            ' New Object(-1) {} is an array with upper bound -1, so it has zero elements. The
            ' server still receives an empty Logout wrapper element.
            Dim results() As Object = Me.Invoke("Logout", New Object(-1) {})
            ' The cast only fixes the static type. results(0) already holds the deserialized
            ' BaseResponse.
            Return CType(results(0),BaseResponse)
        End Function
        
        Public Overloads Sub LogoutAsync()
            Me.LogoutAsync(Nothing)
        End Sub
        
        Public Overloads Sub LogoutAsync(ByVal userState As Object)
            If (Me.LogoutOperationCompleted Is Nothing) Then
                Me.LogoutOperationCompleted = AddressOf Me.OnLogoutOperationCompleted
            End If
            ' A new empty array is built on each call, just as in the synchronous Logout, so no
            ' argument list is shared between pending calls.
            Me.InvokeAsync("Logout", New Object(-1) {}, Me.LogoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogoutOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogoutCompleted(Me, New LogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless like Logout, but it returns ReconciliationResponseData. The request names
        ''' no period or filter, so the server alone decides what the reconciliation covers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Reconciliation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Reconciliation() As ReconciliationResponseData
            Dim results() As Object = Me.Invoke("Reconciliation", New Object(-1) {})
            Return CType(results(0),ReconciliationResponseData)
        End Function
        
        Public Overloads Sub ReconciliationAsync()
            Me.ReconciliationAsync(Nothing)
        End Sub
        
        Public Overloads Sub ReconciliationAsync(ByVal userState As Object)
            If (Me.ReconciliationOperationCompleted Is Nothing) Then
                Me.ReconciliationOperationCompleted = AddressOf Me.OnReconciliationOperationCompleted
            End If
            ' Uses the same empty argument list as the synchronous Reconciliation. Only the
            ' callback and state are added.
            Me.InvokeAsync("Reconciliation", New Object(-1) {}, Me.ReconciliationOperationCompleted, userState)
        End Sub
        
        Private Sub OnReconciliationOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReconciliationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReconciliationCompleted(Me, New ReconciliationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request names no merchant. Which merchant's details come back depends on the server
        ''' side, and UpdateMerchantDetails is the matching write with a MerchantDetailsEntry.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMerchantDetails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMerchantDetails() As GetMerchantDetailsResponseData
            Dim results() As Object = Me.Invoke("GetMerchantDetails", New Object(-1) {})
            Return CType(results(0),GetMerchantDetailsResponseData)
        End Function
        
        Public Overloads Sub GetMerchantDetailsAsync()
            Me.GetMerchantDetailsAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMerchantDetailsAsync(ByVal userState As Object)
            If (Me.GetMerchantDetailsOperationCompleted Is Nothing) Then
                Me.GetMerchantDetailsOperationCompleted = AddressOf Me.OnGetMerchantDetailsOperationCompleted
            End If
            Me.InvokeAsync("GetMerchantDetails", New Object(-1) {}, Me.GetMerchantDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMerchantDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMerchantDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMerchantDetailsCompleted(Me, New GetMerchantDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMerchantBalance", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMerchantBalance() As Decimal
            ' The empty array sends a bare GetMerchantBalance wrapper, just as MerchantBalance
            ' does. Only the action and the result type tell the two apart.
            Dim results() As Object = Me.Invoke("GetMerchantBalance", New Object(-1) {})
            ' The balance comes back as a bare Decimal, unlike MerchantBalance, which returns a
            ' MerchantBalanceResponseData.
            Return CType(results(0),Decimal)
        End Function
        
        Public Overloads Sub GetMerchantBalanceAsync()
            Me.GetMerchantBalanceAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMerchantBalanceAsync(ByVal userState As Object)
            If (Me.GetMerchantBalanceOperationCompleted Is Nothing) Then
                Me.GetMerchantBalanceOperationCompleted = AddressOf Me.OnGetMerchantBalanceOperationCompleted
            End If
            ' The result for this call arrives through GetMerchantBalanceCompleted only, even when
            ' a MerchantBalance call is pending on the same instance.
            Me.InvokeAsync("GetMerchantBalance", New Object(-1) {}, Me.GetMerchantBalanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMerchantBalanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMerchantBalanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMerchantBalanceCompleted(Me, New GetMerchantBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XML serializer writes the MerchantDetailsEntry argument from its public read/write
        ''' fields and properties, as one child element named merchantDetails.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateMerchantDetails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMerchantDetails(ByVal merchantDetails As MerchantDetailsEntry) As BaseResponse
            ' A single object argument, so the array has one element. With Nothing, the
            ' merchantDetails element is left out, and nothing here rejects that before sending.
            Dim results() As Object = Me.Invoke("UpdateMerchantDetails", New Object() {merchantDetails})
            Return CType(results(0),BaseResponse)
        End Function
        
        Public Overloads Sub UpdateMerchantDetailsAsync(ByVal merchantDetails As MerchantDetailsEntry)
            Me.UpdateMerchantDetailsAsync(merchantDetails, Nothing)
        End Sub
        
        Public Overloads Sub UpdateMerchantDetailsAsync(ByVal merchantDetails As MerchantDetailsEntry, ByVal userState As Object)
            If (Me.UpdateMerchantDetailsOperationCompleted Is Nothing) Then
                Me.UpdateMerchantDetailsOperationCompleted = AddressOf Me.OnUpdateMerchantDetailsOperationCompleted
            End If
            ' The async request uses UpdateMerchantDetails's metadata, so the entry is written the
            ' same way as in the synchronous call.
            Me.InvokeAsync("UpdateMerchantDetails", New Object() {merchantDetails}, Me.UpdateMerchantDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMerchantDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateMerchantDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateMerchantDetailsCompleted(Me, New UpdateMerchantDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a MerchantBalanceResponseData object where GetMerchantBalance returns a bare
        ''' Decimal. Code that switches between the two must change how it reads the result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MerchantBalance", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MerchantBalance() As MerchantBalanceResponseData
            Dim results() As Object = Me.Invoke("MerchantBalance", New Object(-1) {})
            Return CType(results(0),MerchantBalanceResponseData)
        End Function
        
        Public Overloads Sub MerchantBalanceAsync()
            Me.MerchantBalanceAsync(Nothing)
        End Sub
        
        Public Overloads Sub MerchantBalanceAsync(ByVal userState As Object)
            If (Me.MerchantBalanceOperationCompleted Is Nothing) Then
                Me.MerchantBalanceOperationCompleted = AddressOf Me.OnMerchantBalanceOperationCompleted
            End If
            ' Parameterless like MerchantBalance. Completion goes to MerchantBalanceCompleted,
            ' never to GetMerchantBalanceCompleted.
            Me.InvokeAsync("MerchantBalance", New Object(-1) {}, Me.MerchantBalanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnMerchantBalanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.MerchantBalanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MerchantBalanceCompleted(Me, New MerchantBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With IsNullable set to False, Nothing entries in requestEntries are left out of the
        ''' request instead of being sent as nil elements. The server may therefore see fewer
        ''' entries than the array holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VoucherOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherOrder(<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal requestEntries() As VoucherRequestEntry) As VoucherOrderResponseData
            ' The whole array is one argument, so the object array has one element. Example: three
            ' entries give an object array of length 1, which is serialized as a requestEntries
            ' element with three item children.
            Dim results() As Object = Me.Invoke("VoucherOrder", New Object() {requestEntries})
            Return CType(results(0),VoucherOrderResponseData)
        End Function
        
        Public Overloads Sub VoucherOrderAsync(ByVal requestEntries() As VoucherRequestEntry)
            Me.VoucherOrderAsync(requestEntries, Nothing)
        End Sub
        
        Public Overloads Sub VoucherOrderAsync(ByVal requestEntries() As VoucherRequestEntry, ByVal userState As Object)
            If (Me.VoucherOrderOperationCompleted Is Nothing) Then
                Me.VoucherOrderOperationCompleted = AddressOf Me.OnVoucherOrderOperationCompleted
            End If
            ' The IsNullable rule on the synchronous VoucherOrder parameter also governs this
            ' call, because InvokeAsync looks up metadata by the name VoucherOrder.
            Me.InvokeAsync("VoucherOrder", New Object() {requestEntries}, Me.VoucherOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherOrderCompleted(Me, New VoucherOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The same array rule as VoucherOrder, with a DeliveryOptions object added. Both
        ''' operations return VoucherOrderResponseData, so one result handler can serve either.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VoucherOrderWithDelivery", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherOrderWithDelivery(<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal requestEntries() As VoucherRequestEntry, ByVal deliveryOptions As DeliveryOptions) As VoucherOrderResponseData
            ' requestEntries and deliveryOptions are sent in this order, as sibling elements of
            ' the wrapper.
            Dim results() As Object = Me.Invoke("VoucherOrderWithDelivery", New Object() {requestEntries, deliveryOptions})
            Return CType(results(0),VoucherOrderResponseData)
        End Function
        
        Public Overloads Sub VoucherOrderWithDeliveryAsync(ByVal requestEntries() As VoucherRequestEntry, ByVal deliveryOptions As DeliveryOptions)
            Me.VoucherOrderWithDeliveryAsync(requestEntries, deliveryOptions, Nothing)
        End Sub
        
        Public Overloads Sub VoucherOrderWithDeliveryAsync(ByVal requestEntries() As VoucherRequestEntry, ByVal deliveryOptions As DeliveryOptions, ByVal userState As Object)
            If (Me.VoucherOrderWithDeliveryOperationCompleted Is Nothing) Then
                Me.VoucherOrderWithDeliveryOperationCompleted = AddressOf Me.OnVoucherOrderWithDeliveryOperationCompleted
            End If
            ' Two arguments in the same order as the synchronous call. The array attribute from
            ' VoucherOrderWithDelivery applies here as well.
            Me.InvokeAsync("VoucherOrderWithDelivery", New Object() {requestEntries, deliveryOptions}, Me.VoucherOrderWithDeliveryOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherOrderWithDeliveryOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherOrderWithDeliveryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherOrderWithDeliveryCompleted(Me, New VoucherOrderWithDeliveryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The order is named only by the orderNumber string. The caller must keep that string from
        ''' an earlier order reply, since this class stores no order state.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VoucherOrderResend", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherOrderResend(ByVal orderNumber As String) As VoucherOrderResponseData
            ' This returns the same VoucherOrderResponseData as VoucherOrder, so callers can read
            ' a resend the same way as a new order.
            Dim results() As Object = Me.Invoke("VoucherOrderResend", New Object() {orderNumber})
            Return CType(results(0),VoucherOrderResponseData)
        End Function
        
        Public Overloads Sub VoucherOrderResendAsync(ByVal orderNumber As String)
            Me.VoucherOrderResendAsync(orderNumber, Nothing)
        End Sub
        
        Public Overloads Sub VoucherOrderResendAsync(ByVal orderNumber As String, ByVal userState As Object)
            If (Me.VoucherOrderResendOperationCompleted Is Nothing) Then
                Me.VoucherOrderResendOperationCompleted = AddressOf Me.OnVoucherOrderResendOperationCompleted
            End If
            ' Same single-string argument as the synchronous resend. Completion raises
            ' VoucherOrderResendCompleted, not VoucherOrderCompleted, even though the reply types
            ' match.
            Me.InvokeAsync("VoucherOrderResend", New Object() {orderNumber}, Me.VoucherOrderResendOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherOrderResendOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherOrderResendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherOrderResendCompleted(Me, New VoucherOrderResendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same orderNumber string as VoucherOrderResend, so a call to the wrong one of
        ''' these two still compiles and reaches the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VoucherOrderReversal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherOrderReversal(ByVal orderNumber As String) As BaseResponse
            ' A reversal returns only a BaseResponse, with no order data.
            Dim results() As Object = Me.Invoke("VoucherOrderReversal", New Object() {orderNumber})
            Return CType(results(0),BaseResponse)
        End Function
        
        Public Overloads Sub VoucherOrderReversalAsync(ByVal orderNumber As String)
            Me.VoucherOrderReversalAsync(orderNumber, Nothing)
        End Sub
        
        Public Overloads Sub VoucherOrderReversalAsync(ByVal orderNumber As String, ByVal userState As Object)
            If (Me.VoucherOrderReversalOperationCompleted Is Nothing) Then
                Me.VoucherOrderReversalOperationCompleted = AddressOf Me.OnVoucherOrderReversalOperationCompleted
            End If
            ' Completion is raised as VoucherOrderReversalCompleted. Handlers must check Error and
            ' Cancelled before treating a reversal as done.
            Me.InvokeAsync("VoucherOrderReversal", New Object() {orderNumber}, Me.VoucherOrderReversalOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherOrderReversalOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherOrderReversalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherOrderReversalCompleted(Me, New VoucherOrderReversalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The single StockLevelType argument is written as the enum member's name, in an element
        ''' named levelType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VoucherStockLevels", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VoucherStockLevels(ByVal levelType As StockLevelType) As VoucherStockLevelsResponseData
            ' The enum value travels by member name, so renaming a StockLevelType member changes
            ' the request text.
            Dim results() As Object = Me.Invoke("VoucherStockLevels", New Object() {levelType})
            Return CType(results(0),VoucherStockLevelsResponseData)
        End Function
        
        Public Overloads Sub VoucherStockLevelsAsync(ByVal levelType As StockLevelType)
            Me.VoucherStockLevelsAsync(levelType, Nothing)
        End Sub
        
        Public Overloads Sub VoucherStockLevelsAsync(ByVal levelType As StockLevelType, ByVal userState As Object)
            If (Me.VoucherStockLevelsOperationCompleted Is Nothing) Then
                Me.VoucherStockLevelsOperationCompleted = AddressOf Me.OnVoucherStockLevelsOperationCompleted
            End If
            ' The enum is boxed into the object array here. The serializer still writes it by
            ' member name, exactly as in the synchronous call.
            Me.InvokeAsync("VoucherStockLevels", New Object() {levelType}, Me.VoucherStockLevelsOperationCompleted, userState)
        End Sub
        
        Private Sub OnVoucherStockLevelsOperationCompleted(ByVal arg As Object)
            If (Not (Me.VoucherStockLevelsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VoucherStockLevelsCompleted(Me, New VoucherStockLevelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless, like AirtimeVoucherCodes. Each reads its own response type, and neither
        ''' takes a filter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AirtimeVendors", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AirtimeVendors() As AirtimeVendorsResponseData
            Dim results() As Object = Me.Invoke("AirtimeVendors", New Object(-1) {})
            Return CType(results(0),AirtimeVendorsResponseData)
        End Function
        
        Public Overloads Sub AirtimeVendorsAsync()
            Me.AirtimeVendorsAsync(Nothing)
        End Sub
        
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
        ''' Sends an empty wrapper and reads AirtimeVoucherCodesResponseData. Nothing here links its
        ''' result to AirtimeVendors.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AirtimeVoucherCodes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AirtimeVoucherCodes() As AirtimeVoucherCodesResponseData
            Dim results() As Object = Me.Invoke("AirtimeVoucherCodes", New Object(-1) {})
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
        ''' The result type ListGetProductResponseDataBundles breaks the ResponseData naming the
        ''' other operations follow. Code that matches types by name suffix will not find it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllDataBundles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllDataBundles(ByVal smsOrBundle As String, ByVal network As String) As ListGetProductResponseDataBundles
            ' Both filters are sent as strings exactly as given. Nothing here checks them, and
            ' Nothing values travel as absent elements.
            Dim results() As Object = Me.Invoke("GetAllDataBundles", New Object() {smsOrBundle, network})
            Return CType(results(0),ListGetProductResponseDataBundles)
        End Function
        
        Public Overloads Sub GetAllDataBundlesAsync(ByVal smsOrBundle As String, ByVal network As String)
            Me.GetAllDataBundlesAsync(smsOrBundle, network, Nothing)
        End Sub
        
        Public Overloads Sub GetAllDataBundlesAsync(ByVal smsOrBundle As String, ByVal network As String, ByVal userState As Object)
            If (Me.GetAllDataBundlesOperationCompleted Is Nothing) Then
                Me.GetAllDataBundlesOperationCompleted = AddressOf Me.OnGetAllDataBundlesOperationCompleted
            End If
            ' Both strings go out in the order smsOrBundle, network. The parameter names fix the
            ' element names, so neither may be renamed on its own.
            Me.InvokeAsync("GetAllDataBundles", New Object() {smsOrBundle, network}, Me.GetAllDataBundlesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllDataBundlesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllDataBundlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllDataBundlesCompleted(Me, New GetAllDataBundlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns ProductTypeListResponseData. GetProductListByType and GetProductTreeByType each
        ''' take a productTypeCode string, and nothing here checks that a code came from this list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductTypeList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductTypeList() As ProductTypeListResponseData
            Dim results() As Object = Me.Invoke("GetProductTypeList", New Object(-1) {})
            Return CType(results(0),ProductTypeListResponseData)
        End Function
        
        Public Overloads Sub GetProductTypeListAsync()
            Me.GetProductTypeListAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetProductTypeListAsync(ByVal userState As Object)
            If (Me.GetProductTypeListOperationCompleted Is Nothing) Then
                Me.GetProductTypeListOperationCompleted = AddressOf Me.OnGetProductTypeListOperationCompleted
            End If
            Me.InvokeAsync("GetProductTypeList", New Object(-1) {}, Me.GetProductTypeListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProductTypeListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetProductTypeListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductTypeListCompleted(Me, New GetProductTypeListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single productTypeCode string goes out as the request's only child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductListByType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductListByType(ByVal productTypeCode As String) As ProductListResponseData
            Dim results() As Object = Me.Invoke("GetProductListByType", New Object() {productTypeCode})
            Return CType(results(0),ProductListResponseData)
        End Function
        
        Public Overloads Sub GetProductListByTypeAsync(ByVal productTypeCode As String)
            Me.GetProductListByTypeAsync(productTypeCode, Nothing)
        End Sub
        
        Public Overloads Sub GetProductListByTypeAsync(ByVal productTypeCode As String, ByVal userState As Object)
            If (Me.GetProductListByTypeOperationCompleted Is Nothing) Then
                Me.GetProductListByTypeOperationCompleted = AddressOf Me.OnGetProductListByTypeOperationCompleted
            End If
            Me.InvokeAsync("GetProductListByType", New Object() {productTypeCode}, Me.GetProductListByTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProductListByTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetProductListByTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductListByTypeCompleted(Me, New GetProductListByTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same productTypeCode argument as GetProductListByType. Only the action and the
        ''' result type differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductTreeByType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductTreeByType(ByVal productTypeCode As String) As ProductTreeByTypeResponseData
            Dim results() As Object = Me.Invoke("GetProductTreeByType", New Object() {productTypeCode})
            Return CType(results(0),ProductTreeByTypeResponseData)
        End Function
        
        Public Overloads Sub GetProductTreeByTypeAsync(ByVal productTypeCode As String)
            Me.GetProductTreeByTypeAsync(productTypeCode, Nothing)
        End Sub
        
        Public Overloads Sub GetProductTreeByTypeAsync(ByVal productTypeCode As String, ByVal userState As Object)
            If (Me.GetProductTreeByTypeOperationCompleted Is Nothing) Then
                Me.GetProductTreeByTypeOperationCompleted = AddressOf Me.OnGetProductTreeByTypeOperationCompleted
            End If
            Me.InvokeAsync("GetProductTreeByType", New Object() {productTypeCode}, Me.GetProductTreeByTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProductTreeByTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetProductTreeByTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductTreeByTypeCompleted(Me, New GetProductTreeByTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' msisdn and denomination are strings, so no number formatting is applied. They go out
        ''' exactly as passed, leading zeros included.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VodacomPinlessValidate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VodacomPinlessValidate(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As VodacomPinlessResponseData
            ' Validate and Recharge take the same four arguments and return the same response
            ' type. A caller can validate with one transactionRef and then recharge with the same
            ' values.
            Dim results() As Object = Me.Invoke("VodacomPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination})
            Return CType(results(0),VodacomPinlessResponseData)
        End Function
        
        Public Overloads Sub VodacomPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me.VodacomPinlessValidateAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub VodacomPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.VodacomPinlessValidateOperationCompleted Is Nothing) Then
                Me.VodacomPinlessValidateOperationCompleted = AddressOf Me.OnVodacomPinlessValidateOperationCompleted
            End If
            ' The asynchronous validate sends the same four elements in the same order as the
            ' synchronous one.
            Me.InvokeAsync("VodacomPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me.VodacomPinlessValidateOperationCompleted, userState)
        End Sub
        
        Private Sub OnVodacomPinlessValidateOperationCompleted(ByVal arg As Object)
            If (Not (Me.VodacomPinlessValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VodacomPinlessValidateCompleted(Me, New VodacomPinlessValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four parameters and response type as VodacomPinlessValidate. The action string
        ''' alone decides whether the server validates or recharges.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VodacomPinlessRecharge", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VodacomPinlessRecharge(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As VodacomPinlessResponseData
            ' Nothing here links this call to an earlier validate. Whether a validate must come
            ' first is up to the server.
            Dim results() As Object = Me.Invoke("VodacomPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination})
            Return CType(results(0),VodacomPinlessResponseData)
        End Function
        
        Public Overloads Sub VodacomPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me.VodacomPinlessRechargeAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub VodacomPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.VodacomPinlessRechargeOperationCompleted Is Nothing) Then
                Me.VodacomPinlessRechargeOperationCompleted = AddressOf Me.OnVodacomPinlessRechargeOperationCompleted
            End If
            ' Completion goes to VodacomPinlessRechargeCompleted, separate from the validate
            ' event. A handler meant for both must be attached to both.
            Me.InvokeAsync("VodacomPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me.VodacomPinlessRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnVodacomPinlessRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.VodacomPinlessRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VodacomPinlessRechargeCompleted(Me, New VodacomPinlessRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' For CellC this class has a recharge and a status call but no validate. A follow-up check
        ''' goes through CellCPinlessRechargeStatus by reference.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CellCPinlessRecharge", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CellCPinlessRecharge(ByVal transactionRef As String, ByVal RechargeType As String, ByVal msisdn As String, ByVal denomination As String) As CellCPinlessResponseData
            ' The wrapped request names each child element after its parameter. This call
            ' therefore sends RechargeType with a capital R, while the other recharge and validate
            ' calls send rechargeType. Renaming the parameter changes what the server receives.
            Dim results() As Object = Me.Invoke("CellCPinlessRecharge", New Object() {transactionRef, RechargeType, msisdn, denomination})
            Return CType(results(0),CellCPinlessResponseData)
        End Function
        
        Public Overloads Sub CellCPinlessRechargeAsync(ByVal transactionRef As String, ByVal RechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me.CellCPinlessRechargeAsync(transactionRef, RechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub CellCPinlessRechargeAsync(ByVal transactionRef As String, ByVal RechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.CellCPinlessRechargeOperationCompleted Is Nothing) Then
                Me.CellCPinlessRechargeOperationCompleted = AddressOf Me.OnCellCPinlessRechargeOperationCompleted
            End If
            ' InvokeAsync reads the CellCPinlessRecharge method's parameter metadata, not this
            ' Sub's names. The capital-R RechargeType element is therefore sent on this path too.
            Me.InvokeAsync("CellCPinlessRecharge", New Object() {transactionRef, RechargeType, msisdn, denomination}, Me.CellCPinlessRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnCellCPinlessRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.CellCPinlessRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CellCPinlessRechargeCompleted(Me, New CellCPinlessRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns CellCStatusCheckResponseData, a different type from the recharge's
        ''' CellCPinlessResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CellCPinlessRechargeStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CellCPinlessRechargeStatus(ByVal transactionReference As String) As CellCStatusCheckResponseData
            ' The element is named transactionReference here, not transactionRef as in the
            ' recharge calls. The name comes from the parameter, so it must stay as the server
            ' expects.
            Dim results() As Object = Me.Invoke("CellCPinlessRechargeStatus", New Object() {transactionReference})
            Return CType(results(0),CellCStatusCheckResponseData)
        End Function
        
        Public Overloads Sub CellCPinlessRechargeStatusAsync(ByVal transactionReference As String)
            Me.CellCPinlessRechargeStatusAsync(transactionReference, Nothing)
        End Sub
        
        Public Overloads Sub CellCPinlessRechargeStatusAsync(ByVal transactionReference As String, ByVal userState As Object)
            If (Me.CellCPinlessRechargeStatusOperationCompleted Is Nothing) Then
                Me.CellCPinlessRechargeStatusOperationCompleted = AddressOf Me.OnCellCPinlessRechargeStatusOperationCompleted
            End If
            ' One string argument, sent under the transactionReference name taken from the
            ' synchronous method.
            Me.InvokeAsync("CellCPinlessRechargeStatus", New Object() {transactionReference}, Me.CellCPinlessRechargeStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnCellCPinlessRechargeStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.CellCPinlessRechargeStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CellCPinlessRechargeStatusCompleted(Me, New CellCPinlessRechargeStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four-string shape as the Vodacom and 8TA validates, but the reply is read as
        ''' MTNPinlessResponseData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MTNPinlessValidate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MTNPinlessValidate(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As MTNPinlessResponseData
            Dim results() As Object = Me.Invoke("MTNPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination})
            Return CType(results(0),MTNPinlessResponseData)
        End Function
        
        Public Overloads Sub MTNPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me.MTNPinlessValidateAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub MTNPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.MTNPinlessValidateOperationCompleted Is Nothing) Then
                Me.MTNPinlessValidateOperationCompleted = AddressOf Me.OnMTNPinlessValidateOperationCompleted
            End If
            Me.InvokeAsync("MTNPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me.MTNPinlessValidateOperationCompleted, userState)
        End Sub
        
        Private Sub OnMTNPinlessValidateOperationCompleted(ByVal arg As Object)
            If (Not (Me.MTNPinlessValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MTNPinlessValidateCompleted(Me, New MTNPinlessValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares MTNPinlessResponseData with MTNPinlessValidate. Only the action string tells the
        ''' server to recharge.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MTNPinlessRecharge", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MTNPinlessRecharge(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As MTNPinlessResponseData
            Dim results() As Object = Me.Invoke("MTNPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination})
            Return CType(results(0),MTNPinlessResponseData)
        End Function
        
        Public Overloads Sub MTNPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me.MTNPinlessRechargeAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub MTNPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me.MTNPinlessRechargeOperationCompleted Is Nothing) Then
                Me.MTNPinlessRechargeOperationCompleted = AddressOf Me.OnMTNPinlessRechargeOperationCompleted
            End If
            ' Completion raises MTNPinlessRechargeCompleted. This class never raises it for the
            ' validate call.
            Me.InvokeAsync("MTNPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me.MTNPinlessRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnMTNPinlessRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.MTNPinlessRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MTNPinlessRechargeCompleted(Me, New MTNPinlessRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both _8TA operations return _8TAPinlessResponseData, just as the Vodacom and MTN pairs
        ''' each share one response type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_8TAPinlessValidate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _8TAPinlessValidate(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As _8TAPinlessResponseData
            ' The leading underscore is part of the action, the element name and the Invoke name
            ' string, and all three must stay in agreement.
            Dim results() As Object = Me.Invoke("_8TAPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination})
            Return CType(results(0),_8TAPinlessResponseData)
        End Function
        
        Public Overloads Sub _8TAPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me._8TAPinlessValidateAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub _8TAPinlessValidateAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me._8TAPinlessValidateOperationCompleted Is Nothing) Then
                ' The handler name keeps the underscore after On, so
                ' On_8TAPinlessValidateOperationCompleted must be referred to exactly as written.
                Me._8TAPinlessValidateOperationCompleted = AddressOf Me.On_8TAPinlessValidateOperationCompleted
            End If
            Me.InvokeAsync("_8TAPinlessValidate", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me._8TAPinlessValidateOperationCompleted, userState)
        End Sub
        
        Private Sub On_8TAPinlessValidateOperationCompleted(ByVal arg As Object)
            If (Not (Me._8TAPinlessValidateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _8TAPinlessValidateCompleted(Me, New _8TAPinlessValidateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/_8TAPinlessRecharge", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _8TAPinlessRecharge(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String) As _8TAPinlessResponseData
            ' Same four arguments, in the same order, as _8TAPinlessValidate.
            Dim results() As Object = Me.Invoke("_8TAPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination})
            Return CType(results(0),_8TAPinlessResponseData)
        End Function
        
        Public Overloads Sub _8TAPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String)
            Me._8TAPinlessRechargeAsync(transactionRef, rechargeType, msisdn, denomination, Nothing)
        End Sub
        
        Public Overloads Sub _8TAPinlessRechargeAsync(ByVal transactionRef As String, ByVal rechargeType As String, ByVal msisdn As String, ByVal denomination As String, ByVal userState As Object)
            If (Me._8TAPinlessRechargeOperationCompleted Is Nothing) Then
                Me._8TAPinlessRechargeOperationCompleted = AddressOf Me.On_8TAPinlessRechargeOperationCompleted
            End If
            Me.InvokeAsync("_8TAPinlessRecharge", New Object() {transactionRef, rechargeType, msisdn, denomination}, Me._8TAPinlessRechargeOperationCompleted, userState)
        End Sub
        
        Private Sub On_8TAPinlessRechargeOperationCompleted(ByVal arg As Object)
            If (Not (Me._8TAPinlessRechargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _8TAPinlessRechargeCompleted(Me, New _8TAPinlessRechargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns MerchantTransferFundsResponse rather than a ResponseData type. Beneficiary is a
        ''' string, and the four Decimal values go out as exact decimal text with no rounding here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MerchantCreditAllocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MerchantCreditAllocation(ByVal beneficiary As String, ByVal transferAmount As Decimal, ByVal discountAmount As Decimal, ByVal discountPercentage As Decimal, ByVal totalTransferAmount As Decimal) As MerchantTransferFundsResponse
            ' All four amounts are sent exactly as given. None is derived from the others here, so
            ' the caller must supply totals consistent with the transfer and discount figures.
            Dim results() As Object = Me.Invoke("MerchantCreditAllocation", New Object() {beneficiary, transferAmount, discountAmount, discountPercentage, totalTransferAmount})
            Return CType(results(0),MerchantTransferFundsResponse)
        End Function
        
        Public Overloads Sub MerchantCreditAllocationAsync(ByVal beneficiary As String, ByVal transferAmount As Decimal, ByVal discountAmount As Decimal, ByVal discountPercentage As Decimal, ByVal totalTransferAmount As Decimal)
            Me.MerchantCreditAllocationAsync(beneficiary, transferAmount, discountAmount, discountPercentage, totalTransferAmount, Nothing)
        End Sub
        
        Public Overloads Sub MerchantCreditAllocationAsync(ByVal beneficiary As String, ByVal transferAmount As Decimal, ByVal discountAmount As Decimal, ByVal discountPercentage As Decimal, ByVal totalTransferAmount As Decimal, ByVal userState As Object)
            If (Me.MerchantCreditAllocationOperationCompleted Is Nothing) Then
                Me.MerchantCreditAllocationOperationCompleted = AddressOf Me.OnMerchantCreditAllocationOperationCompleted
            End If
            ' Six values: the five business arguments in the synchronous order, then userState as
            ' a separate InvokeAsync argument.
            Me.InvokeAsync("MerchantCreditAllocation", New Object() {beneficiary, transferAmount, discountAmount, discountPercentage, totalTransferAmount}, Me.MerchantCreditAllocationOperationCompleted, userState)
        End Sub
        
        Private Sub OnMerchantCreditAllocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.MerchantCreditAllocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MerchantCreditAllocationCompleted(Me, New MerchantCreditAllocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three strings are the only link to an earlier transfer. Nothing here ties reference
        ''' or merchantReference to a MerchantCreditAllocation reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MerchantTransferFundsUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.  _
            Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MerchantTransferFundsUpdate(ByVal balanceBeneficiary As String, ByVal reference As String, ByVal merchantReference As String) As Boolean
            Dim results() As Object = Me.Invoke("MerchantTransferFundsUpdate", New Object() {balanceBeneficiary, reference, merchantReference})
            ' CType of a Boolean result. A Nothing element converts to False under Option Strict
            ' Off, so False alone does not tell a refusal from an empty reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub MerchantTransferFundsUpdateAsync(ByVal balanceBeneficiary As String, ByVal reference As String, ByVal merchantReference As String)
            Me.MerchantTransferFundsUpdateAsync(balanceBeneficiary, reference, merchantReference, Nothing)
        End Sub
        
        Public Overloads Sub MerchantTransferFundsUpdateAsync(ByVal balanceBeneficiary As String, ByVal reference As String, ByVal merchantReference As String, ByVal userState As Object)
            If (Me.MerchantTransferFundsUpdateOperationCompleted Is Nothing) Then
                Me.MerchantTransferFundsUpdateOperationCompleted = AddressOf Me.OnMerchantTransferFundsUpdateOperationCompleted
            End If
            ' On this path the Boolean stays boxed inside Results. The event arguments type
            ' decides how it is read.
            Me.InvokeAsync("MerchantTransferFundsUpdate", New Object() {balanceBeneficiary, reference, merchantReference}, Me.MerchantTransferFundsUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnMerchantTransferFundsUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.MerchantTransferFundsUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The last completion method follows the same pattern as the others: it runs only
                ' when a handler is attached, and the arguments are passed through unchanged.
                RaiseEvent MerchantTransferFundsUpdateCompleted(Me, New MerchantTransferFundsUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This only forwards to the base class. A call that is cancelled still raises its
        ''' completion event, with Cancelled set to True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The state object must be the same reference passed to the Async call. Calls started
            ' with Nothing cannot be told apart here.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Judges locality by host name and port alone; scheme and path play no part. The
        ''' constructor calls it once. The Url setter calls it for the old value and, only when that
        ''' is local and not set explicitly, again for the new value.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and empty strings return False before parsing, so an unset URL counts as
            ' non-local and does not throw.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Through the setter this means that moving from an implicit-credential local URL
                ' to Nothing counts as leaving, and the credentials are cleared.
                Return false
            End If
            ' Parsing throws UriFormatException for relative or malformed text. In the Url setter
            ' this can only happen when the first two conditions already held, and then MyBase.Url
            ' keeps its old value.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the scheme's default when the URL gives none, for example 80 for http and
            ' 443 for https. Such URLs never count as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Example: a localhost URL on port 8080 gives True. The same host on port 1023, or
                ' with no port (which means 80 for http), gives False.
                Return true
            End If
            ' Any other host, including a machine name or a numeric loopback address, gives False,
            ' even on a high port.
            Return false
        End Function
    End Class
    
End Namespace
