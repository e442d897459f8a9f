' Acts as a client-side SOAP proxy: ordinary method calls become document/literal requests sent to
' one endpoint, whose address is read from application settings when an instance is built. Every
' remote operation comes as a set: a blocking function that calls Invoke and casts the first
' result, a pair of Async methods that lazily cache a completion callback and pass the same
' argument array to InvokeAsync, and a private handler that turns the outcome into a typed
' Completed event. All calls share two pieces of state: the endpoint Url, and whether the current
' user's default credentials are sent. The shadowing Url and UseDefaultCredentials properties keep
' these two consistent through a private flag. Callers construct the class, optionally change Url
' or credentials, then call either style of method; nothing here enforces any order between remote
' operations.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ArgusWebServiceAPI_V2

    ''' <summary>
    ''' The binding name and namespace here pair with the request and response namespaces repeated
    ''' on each method, and together they decide the element names put on the wire. Changing one of
    ''' them alone would produce requests whose wrapper elements no longer match what the endpoint
    ''' expects. DebuggerStepThrough makes the debugger step over members of this class, so stepping
    ''' into a call lands past it unless a breakpoint is set inside. Inheriting
    ''' SoapHttpClientProtocol supplies Invoke, InvokeAsync, CancelAsync, Url, timeouts and
    ''' credentials; this class only adds typed wrappers and the credential rule.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ArgusWebServiceAPI_V2PortBinding", [Namespace]:="http://ArgusWebServiceAPI/")>  _
    Public Class ArgusWebServiceAPI_V2Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Cached completion callbacks, one per remote operation in this block. Each starts as
        ''' Nothing and is filled the first time its Async overload runs, then reused by every later
        ''' async call of the same operation on this instance. Each delegate points at the matching
        ''' private On...OperationCompleted handler, which is what links InvokeAsync's background
        ''' completion to the public event. Each field belongs to exactly one operation; pointing
        ''' one at another operation's handler would raise the wrong event with results that the
        ''' event args cannot interpret.
        ''' </summary>
        Private getAddressOperationCompleted As System.Threading.SendOrPostCallback

        Private getVersionOperationCompleted As System.Threading.SendOrPostCallback

        Private disconnectFromAPIOperationCompleted As System.Threading.SendOrPostCallback

        Private getAddressFieldListOperationCompleted As System.Threading.SendOrPostCallback

        Private getErrorDetailOperationCompleted As System.Threading.SendOrPostCallback

        Private getExternalAddressLookupListOperationCompleted As System.Threading.SendOrPostCallback

        Private getExternalLookupTypesListOperationCompleted As System.Threading.SendOrPostCallback

        Private getExtractDataTypeLookupListOperationCompleted As System.Threading.SendOrPostCallback

        Private getMessageFieldListOperationCompleted As System.Threading.SendOrPostCallback

        Private getMessagePayloadOperationCompleted As System.Threading.SendOrPostCallback

        Private getMessageStatusOperationCompleted As System.Threading.SendOrPostCallback

        Private getStatusListOperationCompleted As System.Threading.SendOrPostCallback

        Private getSearchTypesListOperationCompleted As System.Threading.SendOrPostCallback

        Private initialiseOperationCompleted As System.Threading.SendOrPostCallback

        Private invokeSendReceiveOperationCompleted As System.Threading.SendOrPostCallback

        Private listAddressesOperationCompleted As System.Threading.SendOrPostCallback

        Private listCategoriesOperationCompleted As System.Threading.SendOrPostCallback

        Private listFoldersOperationCompleted As System.Threading.SendOrPostCallback

        Private listMessagesOperationCompleted As System.Threading.SendOrPostCallback

        Private queueCDAPackageOperationCompleted As System.Threading.SendOrPostCallback

        Private queueHL7DocumentOperationCompleted As System.Threading.SendOrPostCallback

        Private removeAddressOperationCompleted As System.Threading.SendOrPostCallback

        Private retrieveMessageOperationCompleted As System.Threading.SendOrPostCallback

        Private retrieveNewMessagesOperationCompleted As System.Threading.SendOrPostCallback

        Private setMessageStatusOperationCompleted As System.Threading.SendOrPostCallback

        Private switchUserOperationCompleted As System.Threading.SendOrPostCallback

        Private updateAddressBookOperationCompleted As System.Threading.SendOrPostCallback

        Private updateArgusServiceCategoriesOperationCompleted As System.Threading.SendOrPostCallback

        Private queueDocumentOperationCompleted As System.Threading.SendOrPostCallback

        Private queueDocumentWithFileNameOperationCompleted As System.Threading.SendOrPostCallback

        Private queueApplicationAcknowledgementOperationCompleted As System.Threading.SendOrPostCallback

        Private resendMessageOperationCompleted As System.Threading.SendOrPostCallback

        Private forwardMessageOperationCompleted As System.Threading.SendOrPostCallback

        Private connectUserToDatabaseOperationCompleted As System.Threading.SendOrPostCallback

        Private queueArgusWordDocumentOperationCompleted As System.Threading.SendOrPostCallback

        Private searchForPatientIHIOperationCompleted As System.Threading.SendOrPostCallback

        Private getArgusWordAddressesOperationCompleted As System.Threading.SendOrPostCallback

        Private searchHPDForHPIIOperationCompleted As System.Threading.SendOrPostCallback

        Private testOPOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Records whether the credential choice belongs to the caller. It is False only when the
        ''' constructor switched default credentials on by itself for a local endpoint. Every
        ''' assignment through the shadowing UseDefaultCredentials property forces it to True, and
        ''' while it is True the Url setter never alters credentials. It is never reset to False
        ''' after construction, so once a caller has chosen, that choice sticks for the lifetime of
        ''' the instance.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' The endpoint comes from the application settings, so each instance starts pointed at
            ' the configured address. Assigning through Me.Url runs this class's shadowing setter
            ' rather than the base property. That setter tests the base Url as it stood before
            ' this assignment, and it only alters credentials when that earlier value counted as
            ' local and the flag is False; the credential handling for the configured address is
            ' decided by the lines below instead.
            Me.Url = My.MySettings.Default.LORRORIA_ArgusWebServiceAPI_V2_ArgusWebServiceAPI_V2Service
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing UseDefaultCredentials setter, which, besides
                ' enabling default credentials on the base class, sets the explicit flag to True
                ' as a side effect.
                Me.UseDefaultCredentials = true
                ' Must come after the assignment above: it undoes that setter's side effect and
                ' marks the credentials as chosen automatically. That lets a later move of Url to
                ' a non-local host switch them off again. Swapping the two lines would leave the
                ' flag True and keep default credentials on even after Url moves elsewhere.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the credential setting is treated as the caller's from
                ' the start, so no later Url change touches it. For example, an instance built
                ' against a remote host and later pointed at localhost port 8080 keeps whatever
                ' UseDefaultCredentials value it already had.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows rather than overrides, so the extra credential logic runs only when the object
        ''' is used through this class's type. Code holding the instance as SoapHttpClientProtocol
        ''' or WebClientProtocol sets the base Url directly and skips the credential rule entirely.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must pass to drop default credentials: the current Url is local,
                ' the credentials were enabled automatically rather than by the caller, and the
                ' new value is not local. Worked case: built on localhost port 8080 (flag False),
                ' then assigned an address on another host gives True, True, True, so credentials
                ' go off. Assigning localhost port 9000 instead fails the third test and keeps
                ' them on. AndAlso stops at the first False, so value is only parsed, and can only
                ' throw UriFormatException, when the first two tests pass.
                If (Me.IsLocalFileSystemWebService(MyBase.Url) = true AndAlso Me.useDefaultCredentialsSetExplicitly = false AndAlso Me.IsLocalFileSystemWebService(value) = false) Then
                    ' Written to MyBase rather than through Me so that the explicit flag stays
                    ' False. Nothing here turns default credentials back on if Url later returns
                    ' to a local address.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the credential check, because the check needs the old base
                ' Url. Assigning first would make the first test examine the new value instead of
                ' the one being replaced.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property so that any assignment made through this type, True or False,
        ''' is recorded as the caller's own decision and is then protected from the Url setter.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on the Url setter leaves credentials alone, even when moving from a
                ' local endpoint to a remote one. Setting the value it already had still counts as
                ' an explicit choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' One public event per remote operation in this block, raised only for the Async form of
        ''' that operation and never for the blocking function. Each is raised from the matching
        ''' private On...OperationCompleted handler and carries the results array, any error, the
        ''' cancelled flag and the caller's userState. VB backs each event with a hidden field named
        ''' after the event plus the suffix Event, and that field is what the handlers test for
        ''' Nothing before raising.
        ''' </summary>
        Public Event getAddressCompleted As getAddressCompletedEventHandler

        Public Event getVersionCompleted As getVersionCompletedEventHandler

        Public Event disconnectFromAPICompleted As disconnectFromAPICompletedEventHandler

        Public Event getAddressFieldListCompleted As getAddressFieldListCompletedEventHandler

        Public Event getErrorDetailCompleted As getErrorDetailCompletedEventHandler

        Public Event getExternalAddressLookupListCompleted As getExternalAddressLookupListCompletedEventHandler

        Public Event getExternalLookupTypesListCompleted As getExternalLookupTypesListCompletedEventHandler

        Public Event getExtractDataTypeLookupListCompleted As getExtractDataTypeLookupListCompletedEventHandler

        Public Event getMessageFieldListCompleted As getMessageFieldListCompletedEventHandler

        Public Event getMessagePayloadCompleted As getMessagePayloadCompletedEventHandler

        Public Event getMessageStatusCompleted As getMessageStatusCompletedEventHandler

        Public Event getStatusListCompleted As getStatusListCompletedEventHandler

        Public Event getSearchTypesListCompleted As getSearchTypesListCompletedEventHandler

        Public Event initialiseCompleted As initialiseCompletedEventHandler

        Public Event invokeSendReceiveCompleted As invokeSendReceiveCompletedEventHandler

        Public Event listAddressesCompleted As listAddressesCompletedEventHandler

        Public Event listCategoriesCompleted As listCategoriesCompletedEventHandler

        Public Event listFoldersCompleted As listFoldersCompletedEventHandler

        Public Event listMessagesCompleted As listMessagesCompletedEventHandler

        Public Event queueCDAPackageCompleted As queueCDAPackageCompletedEventHandler

        Public Event queueHL7DocumentCompleted As queueHL7DocumentCompletedEventHandler

        Public Event removeAddressCompleted As removeAddressCompletedEventHandler

        Public Event retrieveMessageCompleted As retrieveMessageCompletedEventHandler

        Public Event retrieveNewMessagesCompleted As retrieveNewMessagesCompletedEventHandler

        Public Event setMessageStatusCompleted As setMessageStatusCompletedEventHandler

        Public Event switchUserCompleted As switchUserCompletedEventHandler

        Public Event updateAddressBookCompleted As updateAddressBookCompletedEventHandler

        Public Event updateArgusServiceCategoriesCompleted As updateArgusServiceCategoriesCompletedEventHandler

        Public Event queueDocumentCompleted As queueDocumentCompletedEventHandler

        Public Event queueDocumentWithFileNameCompleted As queueDocumentWithFileNameCompletedEventHandler

        Public Event queueApplicationAcknowledgementCompleted As queueApplicationAcknowledgementCompletedEventHandler

        Public Event resendMessageCompleted As resendMessageCompletedEventHandler

        Public Event forwardMessageCompleted As forwardMessageCompletedEventHandler

        Public Event connectUserToDatabaseCompleted As connectUserToDatabaseCompletedEventHandler

        Public Event queueArgusWordDocumentCompleted As queueArgusWordDocumentCompletedEventHandler

        Public Event searchForPatientIHICompleted As searchForPatientIHICompletedEventHandler

        Public Event getArgusWordAddressesCompleted As getArgusWordAddressesCompletedEventHandler

        Public Event searchHPDForHPIICompleted As searchHPDForHPIICompletedEventHandler

        Public Event testOPCompleted As testOPCompletedEventHandler

        ''' <summary>
        ''' The empty first argument sends an empty SOAPAction header, so the request is identified
        ''' by its wrapper element: the method name in the given namespace. Literal use with Wrapped
        ''' style puts the parameters, as child elements, inside a getAddress element in signature
        ''' order. Unqualified forms leave those children without a namespace, and the reply is read
        ''' from an unqualified return element. Every operation below carries the same attribute
        ''' shape, so the same wire layout holds throughout.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAddress(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addressID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal fields As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Invoke looks the method up by the name string, serializes the four strings in array
            ' order against this function's signature, posts to Url and blocks until the reply
            ' arrives. The array order must match the parameter order: swapping two strings would
            ' silently send each value under the other's element name. A SOAP fault surfaces as
            ' SoapException and an HTTP failure as WebException, so the cast below never runs in
            ' those cases.
            Dim results() As Object = Me.Invoke("getAddress", New Object() {sessionID, addressID, fields, reserved})
            ' results holds the return value first, followed by any out parameters, of which this
            ' operation has none. If the reply carried no return value, results(0) is Nothing and
            ' CType passes Nothing through, so callers must handle Nothing as well as an empty
            ' string.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so the Completed event reports
        ''' Nothing in UserState and cannot tell this call apart from other stateless calls of the
        ''' same operation.
        ''' </summary>
        Public Overloads Sub getAddressAsync(ByVal sessionID As String, ByVal addressID As String, ByVal fields As String, ByVal reserved As String)
            Me.getAddressAsync(sessionID, addressID, fields, reserved, Nothing)
        End Sub

        Public Overloads Sub getAddressAsync(ByVal sessionID As String, ByVal addressID As String, ByVal fields As String, ByVal reserved As String, ByVal userState As Object)
            ' Lazy creation: the first async getAddress on an instance builds the delegate, and
            ' every later call reuses it. The delegate is stored instead of being passed inline,
            ' so repeated calls do not allocate a new one each time.
            If (Me.getAddressOperationCompleted Is Nothing) Then
                Me.getAddressOperationCompleted = AddressOf Me.OngetAddressOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. When it ends,
            ' the cached callback is posted to the synchronization context that was current here,
            ' so in a Windows Forms or WPF app the Completed event fires on the thread that
            ' started the call; without such a context it fires on a pool thread. Errors are not
            ' thrown from this call but delivered in the event's Error. userState travels with the
            ' call and is the same object CancelAsync takes to cancel it.
            Me.InvokeAsync("getAddress", New Object() {sessionID, addressID, fields, reserved}, Me.getAddressOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs once per async getAddress call, on the captured context. arg is the
        ''' InvokeCompletedEventArgs the base class built for this call. If no handler is attached,
        ''' the outcome, including any error, is dropped without a trace.
        ''' </summary>
        Private Sub OngetAddressOperationCompleted(ByVal arg As Object)
            ' Tests the hidden backing field of getAddressCompleted, so no event args object is
            ' built when nobody listens; RaiseEvent on its own would also do nothing when the
            ' field is Nothing.
            If (Not (Me.getAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the four outcome values into the typed args without reading the result
                ' here, so a failed or cancelled call still reaches subscribers with its Error or
                ' Cancelled set. An exception thrown by a subscriber propagates out of this
                ' callback on the captured context.
                RaiseEvent getAddressCompleted(Me, New getAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The only input is sessionID, sent as the single child of a getVersion wrapper element;
        ''' the reply's return element is read back as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVersion(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' A one-element argument array. A Nothing sessionID is not rejected here: without
            ' IsNullable on its element attribute, the serializer simply leaves the element out of
            ' the request.
            Dim results() As Object = Me.Invoke("getVersion", New Object() {sessionID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getVersionAsync(ByVal sessionID As String)
            Me.getVersionAsync(sessionID, Nothing)
        End Sub

        ''' <summary>
        ''' Both this method and the blocking getVersion send the name string "getVersion", so
        ''' serialization always follows the blocking function's signature and attributes, never
        ''' this method's parameter list. Renaming the function without changing the string would
        ''' make both forms fail to find the method.
        ''' </summary>
        Public Overloads Sub getVersionAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.getVersionOperationCompleted Is Nothing) Then
                Me.getVersionOperationCompleted = AddressOf Me.OngetVersionOperationCompleted
            End If
            Me.InvokeAsync("getVersion", New Object() {sessionID}, Me.getVersionOperationCompleted, userState)
        End Sub

        Private Sub OngetVersionOperationCompleted(ByVal arg As Object)
            ' Same dispatch as the other handlers: getVersionCompleted is raised only when at
            ' least one subscriber exists; otherwise the outcome of the async call is discarded.
            If (Not (Me.getVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVersionCompleted(Me, New getVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes sessionID and returns a Boolean, unlike most operations here, which return
        ''' strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disconnectFromAPI(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Boolean
            Dim results() As Object = Me.Invoke("disconnectFromAPI", New Object() {sessionID})
            ' CType from Object to Boolean unboxes the returned boolean. Should results(0) be
            ' Nothing, VB converts it to False, so a False here covers both a returned false and
            ' an absent value.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub disconnectFromAPIAsync(ByVal sessionID As String)
            Me.disconnectFromAPIAsync(sessionID, Nothing)
        End Sub

        ''' <summary>
        ''' The Boolean outcome is not converted here; it stays boxed in the Results array handed to
        ''' disconnectFromAPICompletedEventArgs, and the conversion happens wherever that class
        ''' reads it.
        ''' </summary>
        Public Overloads Sub disconnectFromAPIAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.disconnectFromAPIOperationCompleted Is Nothing) Then
                Me.disconnectFromAPIOperationCompleted = AddressOf Me.OndisconnectFromAPIOperationCompleted
            End If
            Me.InvokeAsync("disconnectFromAPI", New Object() {sessionID}, Me.disconnectFromAPIOperationCompleted, userState)
        End Sub

        Private Sub OndisconnectFromAPIOperationCompleted(ByVal arg As Object)
            If (Not (Me.disconnectFromAPICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disconnectFromAPICompleted(Me, New disconnectFromAPICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Single-string request keyed by sessionID; the reply's return element comes back as one
        ''' String, whose layout this proxy does not interpret.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAddressFieldList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            Dim results() As Object = Me.Invoke("getAddressFieldList", New Object() {sessionID})
            ' The result is passed back exactly as deserialized, with no trimming, splitting or
            ' parsing; any structure inside the string is for the caller to decode.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getAddressFieldListAsync(ByVal sessionID As String)
            Me.getAddressFieldListAsync(sessionID, Nothing)
        End Sub

        ''' <summary>
        ''' The first async call caches OngetAddressFieldListOperationCompleted in its field; later
        ''' calls reuse it. userState is passed on untouched and comes back in the event args.
        ''' </summary>
        Public Overloads Sub getAddressFieldListAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.getAddressFieldListOperationCompleted Is Nothing) Then
                Me.getAddressFieldListOperationCompleted = AddressOf Me.OngetAddressFieldListOperationCompleted
            End If
            Me.InvokeAsync("getAddressFieldList", New Object() {sessionID}, Me.getAddressFieldListOperationCompleted, userState)
        End Sub

        Private Sub OngetAddressFieldListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAddressFieldListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAddressFieldListCompleted(Me, New getAddressFieldListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike most operations this one takes no sessionID: its single input is an Integer
        ''' errorCode, sent as an xs:int element. The reply is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getErrorDetail(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal errorCode As Integer) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' The Integer is boxed into the Object array. As a value type it is always serialized,
            ' so 0 goes out as an explicit 0 rather than an absent element.
            Dim results() As Object = Me.Invoke("getErrorDetail", New Object() {errorCode})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getErrorDetailAsync(ByVal errorCode As Integer)
            Me.getErrorDetailAsync(errorCode, Nothing)
        End Sub

        ''' <summary>
        ''' The errorCode is boxed at this point as well, so the async form sends exactly the same
        ''' request body as getErrorDetail does.
        ''' </summary>
        Public Overloads Sub getErrorDetailAsync(ByVal errorCode As Integer, ByVal userState As Object)
            If (Me.getErrorDetailOperationCompleted Is Nothing) Then
                Me.getErrorDetailOperationCompleted = AddressOf Me.OngetErrorDetailOperationCompleted
            End If
            Me.InvokeAsync("getErrorDetail", New Object() {errorCode}, Me.getErrorDetailOperationCompleted, userState)
        End Sub

        Private Sub OngetErrorDetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.getErrorDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getErrorDetailCompleted(Me, New getErrorDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Two strings, sessionID then lookupType, form the request; order in the wrapper element
        ''' follows the signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getExternalAddressLookupList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal lookupType As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Array order sessionID then lookupType must stay aligned with the signature; a swap
            ' would send each value under the other's element name without any error on the client
            ' side.
            Dim results() As Object = Me.Invoke("getExternalAddressLookupList", New Object() {sessionID, lookupType})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getExternalAddressLookupListAsync(ByVal sessionID As String, ByVal lookupType As String)
            Me.getExternalAddressLookupListAsync(sessionID, lookupType, Nothing)
        End Sub

        ''' <summary>
        ''' The two-argument array here mirrors the blocking call exactly; both are serialized
        ''' against getExternalAddressLookupList's signature through the name string.
        ''' </summary>
        Public Overloads Sub getExternalAddressLookupListAsync(ByVal sessionID As String, ByVal lookupType As String, ByVal userState As Object)
            If (Me.getExternalAddressLookupListOperationCompleted Is Nothing) Then
                Me.getExternalAddressLookupListOperationCompleted = AddressOf Me.OngetExternalAddressLookupListOperationCompleted
            End If
            Me.InvokeAsync("getExternalAddressLookupList", New Object() {sessionID, lookupType}, Me.getExternalAddressLookupListOperationCompleted, userState)
        End Sub

        Private Sub OngetExternalAddressLookupListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getExternalAddressLookupListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getExternalAddressLookupListCompleted(Me, New getExternalAddressLookupListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Session-only request that returns one String; structurally identical to
        ''' getExternalAddressLookupList minus the lookupType element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getExternalLookupTypesList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Invoke blocks for the full round trip, bounded only by the base class Timeout, so
            ' calling this on a UI thread freezes that thread until the reply or the timeout.
            Dim results() As Object = Me.Invoke("getExternalLookupTypesList", New Object() {sessionID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getExternalLookupTypesListAsync(ByVal sessionID As String)
            Me.getExternalLookupTypesListAsync(sessionID, Nothing)
        End Sub

        Public Overloads Sub getExternalLookupTypesListAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.getExternalLookupTypesListOperationCompleted Is Nothing) Then
                Me.getExternalLookupTypesListOperationCompleted = AddressOf Me.OngetExternalLookupTypesListOperationCompleted
            End If
            Me.InvokeAsync("getExternalLookupTypesList", New Object() {sessionID}, Me.getExternalLookupTypesListOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Casts arg without checking its type; the base class always supplies
        ''' InvokeCompletedEventArgs to callbacks given to InvokeAsync, so the cast holds for calls
        ''' started by this class.
        ''' </summary>
        Private Sub OngetExternalLookupTypesListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getExternalLookupTypesListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getExternalLookupTypesListCompleted(Me, New getExternalLookupTypesListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Another session-only request returning a String; its result is handed back untouched.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getExtractDataTypeLookupList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' The name string "getExtractDataTypeLookupList" selects the method metadata for
            ' serialization; it must match the function name exactly, including case.
            Dim results() As Object = Me.Invoke("getExtractDataTypeLookupList", New Object() {sessionID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getExtractDataTypeLookupListAsync(ByVal sessionID As String)
            Me.getExtractDataTypeLookupListAsync(sessionID, Nothing)
        End Sub

        ''' <summary>
        ''' userState may be any object, including Nothing; it is not inspected by this class and
        ''' only reappears as UserState on the completion event.
        ''' </summary>
        Public Overloads Sub getExtractDataTypeLookupListAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.getExtractDataTypeLookupListOperationCompleted Is Nothing) Then
                Me.getExtractDataTypeLookupListOperationCompleted = AddressOf Me.OngetExtractDataTypeLookupListOperationCompleted
            End If
            Me.InvokeAsync("getExtractDataTypeLookupList", New Object() {sessionID}, Me.getExtractDataTypeLookupListOperationCompleted, userState)
        End Sub

        Private Sub OngetExtractDataTypeLookupListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getExtractDataTypeLookupListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getExtractDataTypeLookupListCompleted(Me, New getExtractDataTypeLookupListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Session-only request; the String reply is returned as received.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMessageFieldList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' One-element array; the cast below yields Nothing when the return element is absent
            ' from the reply.
            Dim results() As Object = Me.Invoke("getMessageFieldList", New Object() {sessionID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getMessageFieldListAsync(ByVal sessionID As String)
            Me.getMessageFieldListAsync(sessionID, Nothing)
        End Sub

        Public Overloads Sub getMessageFieldListAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.getMessageFieldListOperationCompleted Is Nothing) Then
                Me.getMessageFieldListOperationCompleted = AddressOf Me.OngetMessageFieldListOperationCompleted
            End If
            Me.InvokeAsync("getMessageFieldList", New Object() {sessionID}, Me.getMessageFieldListOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises getMessageFieldListCompleted with the outcome; subscribers must check Error and
        ''' Cancelled before reading the result.
        ''' </summary>
        Private Sub OngetMessageFieldListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMessageFieldListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMessageFieldListCompleted(Me, New getMessageFieldListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four strings in this order: sessionID, messageIDs, extractDataType, reserved. messageIDs
        ''' is a single String, so any list of several IDs has to be packed into it by the caller;
        ''' this proxy does no joining or splitting.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMessagePayload(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageIDs As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal extractDataType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' reserved is sent like every other string; when it is Nothing its element is left out
            ' of the request.
            Dim results() As Object = Me.Invoke("getMessagePayload", New Object() {sessionID, messageIDs, extractDataType, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getMessagePayloadAsync(ByVal sessionID As String, ByVal messageIDs As String, ByVal extractDataType As String, ByVal reserved As String)
            Me.getMessagePayloadAsync(sessionID, messageIDs, extractDataType, reserved, Nothing)
        End Sub

        ''' <summary>
        ''' Same four-element array as the blocking form, in the same order, keeping both calls
        ''' identical on the wire.
        ''' </summary>
        Public Overloads Sub getMessagePayloadAsync(ByVal sessionID As String, ByVal messageIDs As String, ByVal extractDataType As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.getMessagePayloadOperationCompleted Is Nothing) Then
                Me.getMessagePayloadOperationCompleted = AddressOf Me.OngetMessagePayloadOperationCompleted
            End If
            Me.InvokeAsync("getMessagePayload", New Object() {sessionID, messageIDs, extractDataType, reserved}, Me.getMessagePayloadOperationCompleted, userState)
        End Sub

        Private Sub OngetMessagePayloadOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMessagePayloadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMessagePayloadCompleted(Me, New getMessagePayloadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes sessionID, messageID, returnType and reserved. returnType is a free-form String,
        ''' not an enumeration, so this client checks none of its values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMessageStatus(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Order sessionID, messageID, returnType, reserved; the last three are all strings, so
            ' a misordered array still compiles and would only show up as wrong server behaviour.
            Dim results() As Object = Me.Invoke("getMessageStatus", New Object() {sessionID, messageID, returnType, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getMessageStatusAsync(ByVal sessionID As String, ByVal messageID As String, ByVal returnType As String, ByVal reserved As String)
            Me.getMessageStatusAsync(sessionID, messageID, returnType, reserved, Nothing)
        End Sub

        Public Overloads Sub getMessageStatusAsync(ByVal sessionID As String, ByVal messageID As String, ByVal returnType As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.getMessageStatusOperationCompleted Is Nothing) Then
                Me.getMessageStatusOperationCompleted = AddressOf Me.OngetMessageStatusOperationCompleted
            End If
            Me.InvokeAsync("getMessageStatus", New Object() {sessionID, messageID, returnType, reserved}, Me.getMessageStatusOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises getMessageStatusCompleted only when subscribed; otherwise the reply, or the
        ''' error, is discarded.
        ''' </summary>
        Private Sub OngetMessageStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMessageStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMessageStatusCompleted(Me, New getMessageStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Session-only request; reply returned as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getStatusList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            Dim results() As Object = Me.Invoke("getStatusList", New Object() {sessionID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getStatusListAsync(ByVal sessionID As String)
            Me.getStatusListAsync(sessionID, Nothing)
        End Sub

        ''' <summary>
        ''' Caches OngetStatusListOperationCompleted on first use. Each call gets its own
        ''' InvokeAsync with its own userState, so several may be in flight at once.
        ''' </summary>
        Public Overloads Sub getStatusListAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.getStatusListOperationCompleted Is Nothing) Then
                Me.getStatusListOperationCompleted = AddressOf Me.OngetStatusListOperationCompleted
            End If
            Me.InvokeAsync("getStatusList", New Object() {sessionID}, Me.getStatusListOperationCompleted, userState)
        End Sub

        Private Sub OngetStatusListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getStatusListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getStatusListCompleted(Me, New getStatusListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Session-only request; the String reply is returned unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSearchTypesList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Blocks until the reply; a SOAP fault raises SoapException from this line.
            Dim results() As Object = Me.Invoke("getSearchTypesList", New Object() {sessionID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getSearchTypesListAsync(ByVal sessionID As String)
            Me.getSearchTypesListAsync(sessionID, Nothing)
        End Sub

        Public Overloads Sub getSearchTypesListAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.getSearchTypesListOperationCompleted Is Nothing) Then
                Me.getSearchTypesListOperationCompleted = AddressOf Me.OngetSearchTypesListOperationCompleted
            End If
            Me.InvokeAsync("getSearchTypesList", New Object() {sessionID}, Me.getSearchTypesListOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Delivers getSearchTypesList's outcome through the getSearchTypesListCompleted event.
        ''' </summary>
        Private Sub OngetSearchTypesListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getSearchTypesListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSearchTypesListCompleted(Me, New getSearchTypesListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The only operation here taking user and password and no sessionID; both go out as plain
        ''' string elements inside the SOAP body of the initialise wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function initialise(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal user As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' user and password are placed in array order; swapping them would send the password
            ' under the user element.
            Dim results() As Object = Me.Invoke("initialise", New Object() {user, password})
            ' The returned String goes back to the caller unchanged. Nothing in this class stores
            ' it or feeds it into later calls; every other session-taking operation receives its
            ' sessionID as an explicit argument.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub initialiseAsync(ByVal user As String, ByVal password As String)
            Me.initialiseAsync(user, password, Nothing)
        End Sub

        ''' <summary>
        ''' With the async form the returned string is only reachable through initialiseCompleted,
        ''' so callers must attach a handler before calling or the result is lost.
        ''' </summary>
        Public Overloads Sub initialiseAsync(ByVal user As String, ByVal password As String, ByVal userState As Object)
            If (Me.initialiseOperationCompleted Is Nothing) Then
                Me.initialiseOperationCompleted = AddressOf Me.OninitialiseOperationCompleted
            End If
            Me.InvokeAsync("initialise", New Object() {user, password}, Me.initialiseOperationCompleted, userState)
        End Sub

        Private Sub OninitialiseOperationCompleted(ByVal arg As Object)
            If (Not (Me.initialiseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent initialiseCompleted(Me, New initialiseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Session-only request whose reply is an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function invokeSendReceive(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Integer
            Dim results() As Object = Me.Invoke("invokeSendReceive", New Object() {sessionID})
            ' CType from Object to Integer unboxes the returned xs:int. A Nothing result converts
            ' to 0, so 0 covers both a returned zero and an absent value.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub invokeSendReceiveAsync(ByVal sessionID As String)
            Me.invokeSendReceiveAsync(sessionID, Nothing)
        End Sub

        Public Overloads Sub invokeSendReceiveAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.invokeSendReceiveOperationCompleted Is Nothing) Then
                Me.invokeSendReceiveOperationCompleted = AddressOf Me.OninvokeSendReceiveOperationCompleted
            End If
            Me.InvokeAsync("invokeSendReceive", New Object() {sessionID}, Me.invokeSendReceiveOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises invokeSendReceiveCompleted; the Integer stays boxed inside Results until the
        ''' event args read it.
        ''' </summary>
        Private Sub OninvokeSendReceiveOperationCompleted(ByVal arg As Object)
            If (Not (Me.invokeSendReceiveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent invokeSendReceiveCompleted(Me, New invokeSendReceiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Search with 17 inputs mixing 12 strings, 3 Booleans and 2 Integers. The Booleans and
        ''' Integers are value types and are always serialized, so there is no way to leave them
        ''' out; only Nothing strings drop from the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function listAddresses(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchOrgName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchSuburbsAndPostcodes As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchSurroundingSuburbs As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchServiceCategoryName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPracLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPracFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPracSpeciality As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchSimilarName As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchHSDID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchEIDType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchEIDValue As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnLastUpdatedSince As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchOnline As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnMaxResults As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal startPosition As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Array positions: 0 sessionID, 3 searchSurroundingSuburbs, 8 searchSimilarName, 13
            ' searchOnline, 14 returnMaxResults, 15 startPosition, 16 reserved.
            ' returnLastUpdatedSince, at 12, is a String, so any date format is the caller's job;
            ' nothing here formats or validates it.
            Dim results() As Object = Me.Invoke("listAddresses", New Object() {sessionID, searchOrgName, searchSuburbsAndPostcodes, searchSurroundingSuburbs, searchServiceCategoryName, searchPracLastName, searchPracFirstName, searchPracSpeciality, searchSimilarName, searchHSDID, searchEIDType, searchEIDValue, returnLastUpdatedSince, searchOnline, returnMaxResults, startPosition, reserved})
            ' Returns the single result string; any paging across returnMaxResults and
            ' startPosition is left to the caller, which must call again with a new startPosition.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub listAddressesAsync(ByVal sessionID As String, ByVal searchOrgName As String, ByVal searchSuburbsAndPostcodes As String, ByVal searchSurroundingSuburbs As Boolean, ByVal searchServiceCategoryName As String, ByVal searchPracLastName As String, ByVal searchPracFirstName As String, ByVal searchPracSpeciality As String, ByVal searchSimilarName As Boolean, ByVal searchHSDID As String, ByVal searchEIDType As String, ByVal searchEIDValue As String, ByVal returnLastUpdatedSince As String, ByVal searchOnline As Boolean, ByVal returnMaxResults As Integer, ByVal startPosition As Integer, ByVal reserved As String)
            Me.listAddressesAsync(sessionID, searchOrgName, searchSuburbsAndPostcodes, searchSurroundingSuburbs, searchServiceCategoryName, searchPracLastName, searchPracFirstName, searchPracSpeciality, searchSimilarName, searchHSDID, searchEIDType, searchEIDValue, returnLastUpdatedSince, searchOnline, returnMaxResults, startPosition, reserved, Nothing)
        End Sub

        ''' <summary>
        ''' The 17-element array must match listAddresses's signature, not this method's, since
        ''' InvokeAsync serializes by the name string; keep both arrays in step when changing
        ''' either.
        ''' </summary>
        Public Overloads Sub listAddressesAsync(ByVal sessionID As String, ByVal searchOrgName As String, ByVal searchSuburbsAndPostcodes As String, ByVal searchSurroundingSuburbs As Boolean, ByVal searchServiceCategoryName As String, ByVal searchPracLastName As String, ByVal searchPracFirstName As String, ByVal searchPracSpeciality As String, ByVal searchSimilarName As Boolean, ByVal searchHSDID As String, ByVal searchEIDType As String, ByVal searchEIDValue As String, ByVal returnLastUpdatedSince As String, ByVal searchOnline As Boolean, ByVal returnMaxResults As Integer, ByVal startPosition As Integer, ByVal reserved As String, ByVal userState As Object)
            If (Me.listAddressesOperationCompleted Is Nothing) Then
                Me.listAddressesOperationCompleted = AddressOf Me.OnlistAddressesOperationCompleted
            End If
            Me.InvokeAsync("listAddresses", New Object() {sessionID, searchOrgName, searchSuburbsAndPostcodes, searchSurroundingSuburbs, searchServiceCategoryName, searchPracLastName, searchPracFirstName, searchPracSpeciality, searchSimilarName, searchHSDID, searchEIDType, searchEIDValue, returnLastUpdatedSince, searchOnline, returnMaxResults, startPosition, reserved}, Me.listAddressesOperationCompleted, userState)
        End Sub

        Private Sub OnlistAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me.listAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent listAddressesCompleted(Me, New listAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes sessionID, addressBookID and reserved; returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function listCategories(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Three-string array; addressBookID at position 1 is sent as is, with no checking
            ' here.
            Dim results() As Object = Me.Invoke("listCategories", New Object() {sessionID, addressBookID, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub listCategoriesAsync(ByVal sessionID As String, ByVal addressBookID As String, ByVal reserved As String)
            Me.listCategoriesAsync(sessionID, addressBookID, reserved, Nothing)
        End Sub

        Public Overloads Sub listCategoriesAsync(ByVal sessionID As String, ByVal addressBookID As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.listCategoriesOperationCompleted Is Nothing) Then
                Me.listCategoriesOperationCompleted = AddressOf Me.OnlistCategoriesOperationCompleted
            End If
            Me.InvokeAsync("listCategories", New Object() {sessionID, addressBookID, reserved}, Me.listCategoriesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises listCategoriesCompleted once per async call.
        ''' </summary>
        Private Sub OnlistCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.listCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent listCategoriesCompleted(Me, New listCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Session-only request; reply returned as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function listFolders(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' One-element array; the result is handed back unchanged.
            Dim results() As Object = Me.Invoke("listFolders", New Object() {sessionID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub listFoldersAsync(ByVal sessionID As String)
            Me.listFoldersAsync(sessionID, Nothing)
        End Sub

        Public Overloads Sub listFoldersAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.listFoldersOperationCompleted Is Nothing) Then
                Me.listFoldersOperationCompleted = AddressOf Me.OnlistFoldersOperationCompleted
            End If
            Me.InvokeAsync("listFolders", New Object() {sessionID}, Me.listFoldersOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises listFoldersCompleted when a subscriber exists.
        ''' </summary>
        Private Sub OnlistFoldersOperationCompleted(ByVal arg As Object)
            If (Not (Me.listFoldersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent listFoldersCompleted(Me, New listFoldersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Message search with 17 inputs. The dates (searchStartDate, searchEndDate) are strings,
        ''' not DateTime, so their format is decided entirely by the caller. inclDeleted and
        ''' inclArchived are Booleans and are always sent, with False when not set.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function listMessages(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal folder As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchMessageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchMessageStatus As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchStartDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchEndDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPatientGivenName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPatientSurname As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchSendersName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchRecipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchReportType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal inclDeleted As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal inclArchived As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnFields As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnMaxResults As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnStartPosition As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Array positions: 0 sessionID, 1 folder, 4 and 5 the dates, 11 inclDeleted, 12
            ' inclArchived, 13 returnFields, 14 returnMaxResults, 15 returnStartPosition, 16
            ' reserved. Unlike listAddresses, the start position here is named
            ' returnStartPosition, but it sits at the same index 15.
            Dim results() As Object = Me.Invoke("listMessages", New Object() {sessionID, folder, searchMessageID, searchMessageStatus, searchStartDate, searchEndDate, searchPatientGivenName, searchPatientSurname, searchSendersName, searchRecipientName, searchReportType, inclDeleted, inclArchived, returnFields, returnMaxResults, returnStartPosition, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub listMessagesAsync(ByVal sessionID As String, ByVal folder As String, ByVal searchMessageID As String, ByVal searchMessageStatus As String, ByVal searchStartDate As String, ByVal searchEndDate As String, ByVal searchPatientGivenName As String, ByVal searchPatientSurname As String, ByVal searchSendersName As String, ByVal searchRecipientName As String, ByVal searchReportType As String, ByVal inclDeleted As Boolean, ByVal inclArchived As Boolean, ByVal returnFields As String, ByVal returnMaxResults As Integer, ByVal returnStartPosition As Integer, ByVal reserved As String)
            Me.listMessagesAsync(sessionID, folder, searchMessageID, searchMessageStatus, searchStartDate, searchEndDate, searchPatientGivenName, searchPatientSurname, searchSendersName, searchRecipientName, searchReportType, inclDeleted, inclArchived, returnFields, returnMaxResults, returnStartPosition, reserved, Nothing)
        End Sub

        ''' <summary>
        ''' Same 17-element array as the blocking call; both are bound to listMessages's signature
        ''' through the name string.
        ''' </summary>
        Public Overloads Sub listMessagesAsync(ByVal sessionID As String, ByVal folder As String, ByVal searchMessageID As String, ByVal searchMessageStatus As String, ByVal searchStartDate As String, ByVal searchEndDate As String, ByVal searchPatientGivenName As String, ByVal searchPatientSurname As String, ByVal searchSendersName As String, ByVal searchRecipientName As String, ByVal searchReportType As String, ByVal inclDeleted As Boolean, ByVal inclArchived As Boolean, ByVal returnFields As String, ByVal returnMaxResults As Integer, ByVal returnStartPosition As Integer, ByVal reserved As String, ByVal userState As Object)
            If (Me.listMessagesOperationCompleted Is Nothing) Then
                Me.listMessagesOperationCompleted = AddressOf Me.OnlistMessagesOperationCompleted
            End If
            Me.InvokeAsync("listMessages", New Object() {sessionID, folder, searchMessageID, searchMessageStatus, searchStartDate, searchEndDate, searchPatientGivenName, searchPatientSurname, searchSendersName, searchRecipientName, searchReportType, inclDeleted, inclArchived, returnFields, returnMaxResults, returnStartPosition, reserved}, Me.listMessagesOperationCompleted, userState)
        End Sub

        Private Sub OnlistMessagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.listMessagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent listMessagesCompleted(Me, New listMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Queues a package with 18 inputs. documentCDAPackage is a byte array sent as base64 text;
        ''' IsNullable makes a Nothing array go out as an explicitly nil element rather than being
        ''' left out. wrapCDAPackageInHL7 is a Boolean, always sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function queueCDAPackage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientDOB As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal packageDocumentID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal packageDocumentType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal packageSegmentLabel As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal packageReportDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal wrapCDAPackageInHL7 As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal documentCDAPackage() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientOrganisationName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Positions: 9 wrapCDAPackageInHL7, 10 documentCDAPackage, 11 recipientAddressBookID,
            ' 17 reserved. Base64 turns every 3 bytes into 4 characters, so a 300-byte package
            ' becomes 400 characters and a 3 MB package about 4 MB of request body, all held in
            ' memory while serializing.
            Dim results() As Object = Me.Invoke("queueCDAPackage", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, packageDocumentID, packageDocumentType, packageSegmentLabel, packageReportDate, wrapCDAPackageInHL7, documentCDAPackage, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub queueCDAPackageAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal packageDocumentID As String, ByVal packageDocumentType As String, ByVal packageSegmentLabel As String, ByVal packageReportDate As String, ByVal wrapCDAPackageInHL7 As Boolean, ByVal documentCDAPackage() As Byte, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String)
            Me.queueCDAPackageAsync(sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, packageDocumentID, packageDocumentType, packageSegmentLabel, packageReportDate, wrapCDAPackageInHL7, documentCDAPackage, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved, Nothing)
        End Sub

        ''' <summary>
        ''' The byte array is handed to InvokeAsync as is; the caller should not change its contents
        ''' until the completion event, since serialization happens after this method returns.
        ''' </summary>
        Public Overloads Sub queueCDAPackageAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal packageDocumentID As String, ByVal packageDocumentType As String, ByVal packageSegmentLabel As String, ByVal packageReportDate As String, ByVal wrapCDAPackageInHL7 As Boolean, ByVal documentCDAPackage() As Byte, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.queueCDAPackageOperationCompleted Is Nothing) Then
                Me.queueCDAPackageOperationCompleted = AddressOf Me.OnqueueCDAPackageOperationCompleted
            End If
            Me.InvokeAsync("queueCDAPackage", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, packageDocumentID, packageDocumentType, packageSegmentLabel, packageReportDate, wrapCDAPackageInHL7, documentCDAPackage, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved}, Me.queueCDAPackageOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises queueCDAPackageCompleted; a transport failure while sending the large body
        ''' arrives as Error here rather than as an exception.
        ''' </summary>
        Private Sub OnqueueCDAPackageOperationCompleted(ByVal arg As Object)
            If (Not (Me.queueCDAPackageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent queueCDAPackageCompleted(Me, New queueCDAPackageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Six inputs: sessionID, recipientAddressBookID, recipientServiceCategory,
        ''' senderAddressBookID, attachment, reserved. attachment is base64-encoded, and a Nothing
        ''' array is sent as a nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function queueHL7Document(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal attachment() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' attachment sits at position 4, between the sender ID and reserved; recipient and
            ' sender IDs are both strings, so only the array order keeps them apart.
            Dim results() As Object = Me.Invoke("queueHL7Document", New Object() {sessionID, recipientAddressBookID, recipientServiceCategory, senderAddressBookID, attachment, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub queueHL7DocumentAsync(ByVal sessionID As String, ByVal recipientAddressBookID As String, ByVal recipientServiceCategory As String, ByVal senderAddressBookID As String, ByVal attachment() As Byte, ByVal reserved As String)
            Me.queueHL7DocumentAsync(sessionID, recipientAddressBookID, recipientServiceCategory, senderAddressBookID, attachment, reserved, Nothing)
        End Sub

        Public Overloads Sub queueHL7DocumentAsync(ByVal sessionID As String, ByVal recipientAddressBookID As String, ByVal recipientServiceCategory As String, ByVal senderAddressBookID As String, ByVal attachment() As Byte, ByVal reserved As String, ByVal userState As Object)
            If (Me.queueHL7DocumentOperationCompleted Is Nothing) Then
                Me.queueHL7DocumentOperationCompleted = AddressOf Me.OnqueueHL7DocumentOperationCompleted
            End If
            Me.InvokeAsync("queueHL7Document", New Object() {sessionID, recipientAddressBookID, recipientServiceCategory, senderAddressBookID, attachment, reserved}, Me.queueHL7DocumentOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises queueHL7DocumentCompleted with the returned string, error or cancellation.
        ''' </summary>
        Private Sub OnqueueHL7DocumentOperationCompleted(ByVal arg As Object)
            If (Not (Me.queueHL7DocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent queueHL7DocumentCompleted(Me, New queueHL7DocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes sessionID, addressIdList and reserved. addressIdList is one String, so packing
        ''' several IDs into it is up to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function removeAddress(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addressIdList As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Three-string array in signature order; the reply is a String.
            Dim results() As Object = Me.Invoke("removeAddress", New Object() {sessionID, addressIdList, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub removeAddressAsync(ByVal sessionID As String, ByVal addressIdList As String, ByVal reserved As String)
            Me.removeAddressAsync(sessionID, addressIdList, reserved, Nothing)
        End Sub

        Public Overloads Sub removeAddressAsync(ByVal sessionID As String, ByVal addressIdList As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.removeAddressOperationCompleted Is Nothing) Then
                Me.removeAddressOperationCompleted = AddressOf Me.OnremoveAddressOperationCompleted
            End If
            Me.InvokeAsync("removeAddress", New Object() {sessionID, addressIdList, reserved}, Me.removeAddressOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises removeAddressCompleted only for calls started with removeAddressAsync.
        ''' </summary>
        Private Sub OnremoveAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.removeAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent removeAddressCompleted(Me, New removeAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four strings: sessionID, messageID, fields, reserved; same shape as getAddress with
        ''' messageID in place of addressID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function retrieveMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal fields As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Order sessionID, messageID, fields, reserved; the reply is returned as a String.
            Dim results() As Object = Me.Invoke("retrieveMessage", New Object() {sessionID, messageID, fields, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub retrieveMessageAsync(ByVal sessionID As String, ByVal messageID As String, ByVal fields As String, ByVal reserved As String)
            Me.retrieveMessageAsync(sessionID, messageID, fields, reserved, Nothing)
        End Sub

        Public Overloads Sub retrieveMessageAsync(ByVal sessionID As String, ByVal messageID As String, ByVal fields As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.retrieveMessageOperationCompleted Is Nothing) Then
                Me.retrieveMessageOperationCompleted = AddressOf Me.OnretrieveMessageOperationCompleted
            End If
            Me.InvokeAsync("retrieveMessage", New Object() {sessionID, messageID, fields, reserved}, Me.retrieveMessageOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises retrieveMessageCompleted when subscribed.
        ''' </summary>
        Private Sub OnretrieveMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.retrieveMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent retrieveMessageCompleted(Me, New retrieveMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Six inputs: sessionID, fields, startDate, endDate, maxResults, reserved. Dates are
        ''' strings formatted by the caller; maxResults is an Integer and is always sent, so 0 goes
        ''' out as 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function retrieveNewMessages(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal fields As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal startDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal endDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal maxResults As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' maxResults at position 4 is boxed into the array; the other five are strings passed
            ' as is.
            Dim results() As Object = Me.Invoke("retrieveNewMessages", New Object() {sessionID, fields, startDate, endDate, maxResults, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub retrieveNewMessagesAsync(ByVal sessionID As String, ByVal fields As String, ByVal startDate As String, ByVal endDate As String, ByVal maxResults As Integer, ByVal reserved As String)
            Me.retrieveNewMessagesAsync(sessionID, fields, startDate, endDate, maxResults, reserved, Nothing)
        End Sub

        Public Overloads Sub retrieveNewMessagesAsync(ByVal sessionID As String, ByVal fields As String, ByVal startDate As String, ByVal endDate As String, ByVal maxResults As Integer, ByVal reserved As String, ByVal userState As Object)
            If (Me.retrieveNewMessagesOperationCompleted Is Nothing) Then
                Me.retrieveNewMessagesOperationCompleted = AddressOf Me.OnretrieveNewMessagesOperationCompleted
            End If
            Me.InvokeAsync("retrieveNewMessages", New Object() {sessionID, fields, startDate, endDate, maxResults, reserved}, Me.retrieveNewMessagesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises retrieveNewMessagesCompleted with the single string result.
        ''' </summary>
        Private Sub OnretrieveNewMessagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.retrieveNewMessagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent retrieveNewMessagesCompleted(Me, New retrieveNewMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four strings: sessionID, messageIDs, status, reserved. status is free text here; no list
        ''' of allowed values is checked by this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setMessageStatus(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageIDs As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal status As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' messageIDs at position 1 and status at position 2 are both strings, so their order
            ' matters and is not checked by the compiler.
            Dim results() As Object = Me.Invoke("setMessageStatus", New Object() {sessionID, messageIDs, status, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub setMessageStatusAsync(ByVal sessionID As String, ByVal messageIDs As String, ByVal status As String, ByVal reserved As String)
            Me.setMessageStatusAsync(sessionID, messageIDs, status, reserved, Nothing)
        End Sub

        Public Overloads Sub setMessageStatusAsync(ByVal sessionID As String, ByVal messageIDs As String, ByVal status As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.setMessageStatusOperationCompleted Is Nothing) Then
                Me.setMessageStatusOperationCompleted = AddressOf Me.OnsetMessageStatusOperationCompleted
            End If
            Me.InvokeAsync("setMessageStatus", New Object() {sessionID, messageIDs, status, reserved}, Me.setMessageStatusOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises setMessageStatusCompleted once per async call.
        ''' </summary>
        Private Sub OnsetMessageStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.setMessageStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setMessageStatusCompleted(Me, New setMessageStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends sessionID, userName and password; like initialise, the password travels as a plain
        ''' string element in the body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function switchUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal userName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Array order sessionID, userName, password; the returned String is not stored by this
            ' class.
            Dim results() As Object = Me.Invoke("switchUser", New Object() {sessionID, userName, password})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub switchUserAsync(ByVal sessionID As String, ByVal userName As String, ByVal password As String)
            Me.switchUserAsync(sessionID, userName, password, Nothing)
        End Sub

        Public Overloads Sub switchUserAsync(ByVal sessionID As String, ByVal userName As String, ByVal password As String, ByVal userState As Object)
            If (Me.switchUserOperationCompleted Is Nothing) Then
                Me.switchUserOperationCompleted = AddressOf Me.OnswitchUserOperationCompleted
            End If
            Me.InvokeAsync("switchUser", New Object() {sessionID, userName, password}, Me.switchUserOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises switchUserCompleted; callers needing the returned string from the async form must
        ''' read it from that event.
        ''' </summary>
        Private Sub OnswitchUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.switchUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent switchUserCompleted(Me, New switchUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes sessionID, addressBookID and reserved; returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateAddressBook(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Three-string array; same layout as listCategories but sent under the
            ' updateAddressBook wrapper.
            Dim results() As Object = Me.Invoke("updateAddressBook", New Object() {sessionID, addressBookID, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub updateAddressBookAsync(ByVal sessionID As String, ByVal addressBookID As String, ByVal reserved As String)
            Me.updateAddressBookAsync(sessionID, addressBookID, reserved, Nothing)
        End Sub

        Public Overloads Sub updateAddressBookAsync(ByVal sessionID As String, ByVal addressBookID As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.updateAddressBookOperationCompleted Is Nothing) Then
                Me.updateAddressBookOperationCompleted = AddressOf Me.OnupdateAddressBookOperationCompleted
            End If
            Me.InvokeAsync("updateAddressBook", New Object() {sessionID, addressBookID, reserved}, Me.updateAddressBookOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises updateAddressBookCompleted for async calls.
        ''' </summary>
        Private Sub OnupdateAddressBookOperationCompleted(ByVal arg As Object)
            If (Not (Me.updateAddressBookCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateAddressBookCompleted(Me, New updateAddressBookCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four inputs: sessionID, serviceCategories, addServiceCategory, reserved.
        ''' addServiceCategory is a Boolean and so is always sent, as the text true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateArgusServiceCategories(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal serviceCategories As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addServiceCategory As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' The Boolean at position 2 is boxed into the array; serviceCategories is one String,
            ' packed by the caller.
            Dim results() As Object = Me.Invoke("updateArgusServiceCategories", New Object() {sessionID, serviceCategories, addServiceCategory, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub updateArgusServiceCategoriesAsync(ByVal sessionID As String, ByVal serviceCategories As String, ByVal addServiceCategory As Boolean, ByVal reserved As String)
            Me.updateArgusServiceCategoriesAsync(sessionID, serviceCategories, addServiceCategory, reserved, Nothing)
        End Sub

        Public Overloads Sub updateArgusServiceCategoriesAsync(ByVal sessionID As String, ByVal serviceCategories As String, ByVal addServiceCategory As Boolean, ByVal reserved As String, ByVal userState As Object)
            If (Me.updateArgusServiceCategoriesOperationCompleted Is Nothing) Then
                Me.updateArgusServiceCategoriesOperationCompleted = AddressOf Me.OnupdateArgusServiceCategoriesOperationCompleted
            End If
            Me.InvokeAsync("updateArgusServiceCategories", New Object() {sessionID, serviceCategories, addServiceCategory, reserved}, Me.updateArgusServiceCategoriesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises updateArgusServiceCategoriesCompleted when subscribed.
        ''' </summary>
        Private Sub OnupdateArgusServiceCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.updateArgusServiceCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateArgusServiceCategoriesCompleted(Me, New updateArgusServiceCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Queues a document with 19 inputs. documents is a jagged array: the XmlElement attribute
        ''' named documents makes each inner byte array its own repeated documents element,
        ''' base64-encoded, with no wrapper around them. Two files therefore become two sibling
        ''' documents elements in outer-array order; an inner Nothing goes out as a nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function queueDocument(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientDOB As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reference As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentSegmentLabel As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
                    ByVal documentTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reportDate As String, <System.Xml.Serialization.XmlElementAttribute("documents", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal documents()() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientOrganisationName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Positions: 5 reference, 6 documentID, 9 documentTitle, 10 reportDate, 11 documents,
            ' 12 recipientAddressBookID, 18 reserved. documentSegmentLabel (8) comes before
            ' documentTitle (9) here, the opposite of queueArgusWordDocument, so copying argument
            ' lists between the two needs care.
            Dim results() As Object = Me.Invoke("queueDocument", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub queueDocumentAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentSegmentLabel As String, ByVal documentTitle As String, ByVal reportDate As String, ByVal documents()() As Byte, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String)
            Me.queueDocumentAsync(sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved, Nothing)
        End Sub

        ''' <summary>
        ''' Same 19-element array as the blocking call; the jagged documents array is serialized in
        ''' the background after this returns.
        ''' </summary>
        Public Overloads Sub queueDocumentAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentSegmentLabel As String, ByVal documentTitle As String, ByVal reportDate As String, ByVal documents()() As Byte, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.queueDocumentOperationCompleted Is Nothing) Then
                Me.queueDocumentOperationCompleted = AddressOf Me.OnqueueDocumentOperationCompleted
            End If
            Me.InvokeAsync("queueDocument", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved}, Me.queueDocumentOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises queueDocumentCompleted with the string result or the error.
        ''' </summary>
        Private Sub OnqueueDocumentOperationCompleted(ByVal arg As Object)
            If (Not (Me.queueDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent queueDocumentCompleted(Me, New queueDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same 19 inputs in the same order as queueDocument, except that documents is a single
        ''' String instead of byte arrays, so no file content is encoded by this client; whatever
        ''' the string holds is sent verbatim.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function queueDocumentWithFileName(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientDOB As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reference As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentSegmentLabel As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
                    ByVal documentTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reportDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documents As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientOrganisationName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' documents stays at position 11, so the array lines up with queueDocument's apart
            ' from that element's type.
            Dim results() As Object = Me.Invoke("queueDocumentWithFileName", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub queueDocumentWithFileNameAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentSegmentLabel As String, ByVal documentTitle As String, ByVal reportDate As String, ByVal documents As String, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String)
            Me.queueDocumentWithFileNameAsync(sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved, Nothing)
        End Sub

        Public Overloads Sub queueDocumentWithFileNameAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentSegmentLabel As String, ByVal documentTitle As String, ByVal reportDate As String, ByVal documents As String, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.queueDocumentWithFileNameOperationCompleted Is Nothing) Then
                Me.queueDocumentWithFileNameOperationCompleted = AddressOf Me.OnqueueDocumentWithFileNameOperationCompleted
            End If
            Me.InvokeAsync("queueDocumentWithFileName", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved}, Me.queueDocumentWithFileNameOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises queueDocumentWithFileNameCompleted for async calls.
        ''' </summary>
        Private Sub OnqueueDocumentWithFileNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.queueDocumentWithFileNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent queueDocumentWithFileNameCompleted(Me, New queueDocumentWithFileNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three inputs: sessionID, applicationAcknowledgement as nullable base64 bytes, and
        ''' reserved. A Nothing byte array is sent as a nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function queueApplicationAcknowledgement(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal applicationAcknowledgement() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' The byte array at position 1 is encoded as base64 inside the request body, growing
            ' by a third on the wire.
            Dim results() As Object = Me.Invoke("queueApplicationAcknowledgement", New Object() {sessionID, applicationAcknowledgement, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub queueApplicationAcknowledgementAsync(ByVal sessionID As String, ByVal applicationAcknowledgement() As Byte, ByVal reserved As String)
            Me.queueApplicationAcknowledgementAsync(sessionID, applicationAcknowledgement, reserved, Nothing)
        End Sub

        Public Overloads Sub queueApplicationAcknowledgementAsync(ByVal sessionID As String, ByVal applicationAcknowledgement() As Byte, ByVal reserved As String, ByVal userState As Object)
            If (Me.queueApplicationAcknowledgementOperationCompleted Is Nothing) Then
                Me.queueApplicationAcknowledgementOperationCompleted = AddressOf Me.OnqueueApplicationAcknowledgementOperationCompleted
            End If
            Me.InvokeAsync("queueApplicationAcknowledgement", New Object() {sessionID, applicationAcknowledgement, reserved}, Me.queueApplicationAcknowledgementOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises queueApplicationAcknowledgementCompleted when subscribed.
        ''' </summary>
        Private Sub OnqueueApplicationAcknowledgementOperationCompleted(ByVal arg As Object)
            If (Not (Me.queueApplicationAcknowledgementCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent queueApplicationAcknowledgementCompleted(Me, New queueApplicationAcknowledgementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three strings: sessionID, messageID, reserved; returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function resendMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Array order sessionID, messageID, reserved, matching the signature.
            Dim results() As Object = Me.Invoke("resendMessage", New Object() {sessionID, messageID, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub resendMessageAsync(ByVal sessionID As String, ByVal messageID As String, ByVal reserved As String)
            Me.resendMessageAsync(sessionID, messageID, reserved, Nothing)
        End Sub

        Public Overloads Sub resendMessageAsync(ByVal sessionID As String, ByVal messageID As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.resendMessageOperationCompleted Is Nothing) Then
                Me.resendMessageOperationCompleted = AddressOf Me.OnresendMessageOperationCompleted
            End If
            Me.InvokeAsync("resendMessage", New Object() {sessionID, messageID, reserved}, Me.resendMessageOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises resendMessageCompleted once per async call.
        ''' </summary>
        Private Sub OnresendMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.resendMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent resendMessageCompleted(Me, New resendMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four strings, with recipientAddressBookID placed before messageID; callers coming from
        ''' resendMessage must not assume messageID is second.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function forwardMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Positions: 1 recipientAddressBookID, 2 messageID. A swap would compile and send each
            ' value under the other's element name.
            Dim results() As Object = Me.Invoke("forwardMessage", New Object() {sessionID, recipientAddressBookID, messageID, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub forwardMessageAsync(ByVal sessionID As String, ByVal recipientAddressBookID As String, ByVal messageID As String, ByVal reserved As String)
            Me.forwardMessageAsync(sessionID, recipientAddressBookID, messageID, reserved, Nothing)
        End Sub

        Public Overloads Sub forwardMessageAsync(ByVal sessionID As String, ByVal recipientAddressBookID As String, ByVal messageID As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.forwardMessageOperationCompleted Is Nothing) Then
                Me.forwardMessageOperationCompleted = AddressOf Me.OnforwardMessageOperationCompleted
            End If
            Me.InvokeAsync("forwardMessage", New Object() {sessionID, recipientAddressBookID, messageID, reserved}, Me.forwardMessageOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises forwardMessageCompleted for async calls.
        ''' </summary>
        Private Sub OnforwardMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.forwardMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent forwardMessageCompleted(Me, New forwardMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four string inputs named arg0 to arg3, sent under those element names, and a Boolean
        ''' reply. No sessionID is taken.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function connectUserToDatabase(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg3 As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Boolean
            Dim results() As Object = Me.Invoke("connectUserToDatabase", New Object() {arg0, arg1, arg2, arg3})
            ' As with disconnectFromAPI, a Nothing result converts to False, so False covers both
            ' a false reply and a missing one.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub connectUserToDatabaseAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As String)
            Me.connectUserToDatabaseAsync(arg0, arg1, arg2, arg3, Nothing)
        End Sub

        Public Overloads Sub connectUserToDatabaseAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As String, ByVal userState As Object)
            If (Me.connectUserToDatabaseOperationCompleted Is Nothing) Then
                Me.connectUserToDatabaseOperationCompleted = AddressOf Me.OnconnectUserToDatabaseOperationCompleted
            End If
            Me.InvokeAsync("connectUserToDatabase", New Object() {arg0, arg1, arg2, arg3}, Me.connectUserToDatabaseOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises connectUserToDatabaseCompleted; the Boolean stays boxed in Results.
        ''' </summary>
        Private Sub OnconnectUserToDatabaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.connectUserToDatabaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent connectUserToDatabaseCompleted(Me, New connectUserToDatabaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The largest request, with 23 inputs. It carries two separate nullable base64
        ''' attachments, primaryAttachment and secondaryAttachment, each sent as nil when Nothing.
        ''' sendAsRTF is a Boolean and is always sent. Recipient and sender are given as mail
        ''' address strings rather than address book IDs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function queueArgusWordDocument(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientDOB As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientIHI As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientSex As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reference As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentID As String,  _
                    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentSegmentLabel As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reportDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sendAsRTF As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal primaryAttachment() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal secondaryAttachment() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientMailAddress As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientOrganisationName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderMailAddress As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Positions: 5 patientIHI, 6 patientSex, 10 documentTitle, 11 documentSegmentLabel, 13
            ' sendAsRTF, 14 primaryAttachment, 15 secondaryAttachment, 16 recipientMailAddress, 21
            ' senderMailAddress, 22 reserved. Both attachments are encoded into the same request
            ' body, so its size is about four thirds of their combined length.
            Dim results() As Object = Me.Invoke("queueArgusWordDocument", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, patientIHI, patientSex, reference, documentID, documentType, documentTitle, documentSegmentLabel, reportDate, sendAsRTF, primaryAttachment, secondaryAttachment, recipientMailAddress, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderMailAddress, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub queueArgusWordDocumentAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal patientIHI As String, ByVal patientSex As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentTitle As String, ByVal documentSegmentLabel As String, ByVal reportDate As String, ByVal sendAsRTF As Boolean, ByVal primaryAttachment() As Byte, ByVal secondaryAttachment() As Byte, ByVal recipientMailAddress As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderMailAddress As String, ByVal reserved As String)
            Me.queueArgusWordDocumentAsync(sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, patientIHI, patientSex, reference, documentID, documentType, documentTitle, documentSegmentLabel, reportDate, sendAsRTF, primaryAttachment, secondaryAttachment, recipientMailAddress, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderMailAddress, reserved, Nothing)
        End Sub

        ''' <summary>
        ''' The 23-element array must stay identical to the blocking call's; both are bound to
        ''' queueArgusWordDocument's signature by name.
        ''' </summary>
        Public Overloads Sub queueArgusWordDocumentAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal patientIHI As String, ByVal patientSex As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentTitle As String, ByVal documentSegmentLabel As String, ByVal reportDate As String, ByVal sendAsRTF As Boolean, ByVal primaryAttachment() As Byte, ByVal secondaryAttachment() As Byte, ByVal recipientMailAddress As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderMailAddress As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.queueArgusWordDocumentOperationCompleted Is Nothing) Then
                Me.queueArgusWordDocumentOperationCompleted = AddressOf Me.OnqueueArgusWordDocumentOperationCompleted
            End If
            Me.InvokeAsync("queueArgusWordDocument", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, patientIHI, patientSex, reference, documentID, documentType, documentTitle, documentSegmentLabel, reportDate, sendAsRTF, primaryAttachment, secondaryAttachment, recipientMailAddress, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderMailAddress, reserved}, Me.queueArgusWordDocumentOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises queueArgusWordDocumentCompleted with the outcome of the async call.
        ''' </summary>
        Private Sub OnqueueArgusWordDocumentOperationCompleted(ByVal arg As Object)
            If (Not (Me.queueArgusWordDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent queueArgusWordDocumentCompleted(Me, New queueArgusWordDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Six strings: sessionID, patientGivenName, patientSurname, patientDOB, patientSex,
        ''' reserved. The date of birth is a String, formatted by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function searchForPatientIHI(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientGivenName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientSurname As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientDOB As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientSex As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Array order given name, surname, DOB, sex. Given name comes first here, while
            ' listMessages's patient search puts the given name before the surname too, but queue
            ' methods use FirstName and LastName instead.
            Dim results() As Object = Me.Invoke("searchForPatientIHI", New Object() {sessionID, patientGivenName, patientSurname, patientDOB, patientSex, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub searchForPatientIHIAsync(ByVal sessionID As String, ByVal patientGivenName As String, ByVal patientSurname As String, ByVal patientDOB As String, ByVal patientSex As String, ByVal reserved As String)
            Me.searchForPatientIHIAsync(sessionID, patientGivenName, patientSurname, patientDOB, patientSex, reserved, Nothing)
        End Sub

        Public Overloads Sub searchForPatientIHIAsync(ByVal sessionID As String, ByVal patientGivenName As String, ByVal patientSurname As String, ByVal patientDOB As String, ByVal patientSex As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.searchForPatientIHIOperationCompleted Is Nothing) Then
                Me.searchForPatientIHIOperationCompleted = AddressOf Me.OnsearchForPatientIHIOperationCompleted
            End If
            Me.InvokeAsync("searchForPatientIHI", New Object() {sessionID, patientGivenName, patientSurname, patientDOB, patientSex, reserved}, Me.searchForPatientIHIOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises searchForPatientIHICompleted when subscribed.
        ''' </summary>
        Private Sub OnsearchForPatientIHIOperationCompleted(ByVal arg As Object)
            If (Not (Me.searchForPatientIHICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent searchForPatientIHICompleted(Me, New searchForPatientIHICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four strings: sessionID, username, reload, reserved. reload is a String rather than a
        ''' Boolean, so the caller chooses the exact text sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArgusWordAddresses(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reload As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' Array order sessionID, username, reload, reserved; the reply is a String.
            Dim results() As Object = Me.Invoke("getArgusWordAddresses", New Object() {sessionID, username, reload, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getArgusWordAddressesAsync(ByVal sessionID As String, ByVal username As String, ByVal reload As String, ByVal reserved As String)
            Me.getArgusWordAddressesAsync(sessionID, username, reload, reserved, Nothing)
        End Sub

        Public Overloads Sub getArgusWordAddressesAsync(ByVal sessionID As String, ByVal username As String, ByVal reload As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.getArgusWordAddressesOperationCompleted Is Nothing) Then
                Me.getArgusWordAddressesOperationCompleted = AddressOf Me.OngetArgusWordAddressesOperationCompleted
            End If
            Me.InvokeAsync("getArgusWordAddresses", New Object() {sessionID, username, reload, reserved}, Me.getArgusWordAddressesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises getArgusWordAddressesCompleted for async calls.
        ''' </summary>
        Private Sub OngetArgusWordAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArgusWordAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArgusWordAddressesCompleted(Me, New getArgusWordAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three strings: sessionID, doctorSurname, reserved; returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function searchHPDForHPII(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal doctorSurname As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
            ' doctorSurname at position 1 is sent as is; no trimming or case change happens here.
            Dim results() As Object = Me.Invoke("searchHPDForHPII", New Object() {sessionID, doctorSurname, reserved})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub searchHPDForHPIIAsync(ByVal sessionID As String, ByVal doctorSurname As String, ByVal reserved As String)
            Me.searchHPDForHPIIAsync(sessionID, doctorSurname, reserved, Nothing)
        End Sub

        Public Overloads Sub searchHPDForHPIIAsync(ByVal sessionID As String, ByVal doctorSurname As String, ByVal reserved As String, ByVal userState As Object)
            If (Me.searchHPDForHPIIOperationCompleted Is Nothing) Then
                Me.searchHPDForHPIIOperationCompleted = AddressOf Me.OnsearchHPDForHPIIOperationCompleted
            End If
            Me.InvokeAsync("searchHPDForHPII", New Object() {sessionID, doctorSurname, reserved}, Me.searchHPDForHPIIOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises searchHPDForHPIICompleted once per async call.
        ''' </summary>
        Private Sub OnsearchHPDForHPIIOperationCompleted(ByVal arg As Object)
            If (Not (Me.searchHPDForHPIICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent searchHPDForHPIICompleted(Me, New searchHPDForHPIICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The only operation with no inputs at all; the wrapper element is sent empty and a
        ''' Boolean comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function testOP() As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Boolean
            ' New Object(-1) {} declares an array whose upper bound is -1, which is a zero-length
            ' array, matching the zero parameters. A Nothing result converts to False in the cast
            ' below.
            Dim results() As Object = Me.Invoke("testOP", New Object(-1) {})
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub testOPAsync()
            Me.testOPAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Sends the same empty array as testOP; userState is the only value the caller supplies.
        ''' </summary>
        Public Overloads Sub testOPAsync(ByVal userState As Object)
            If (Me.testOPOperationCompleted Is Nothing) Then
                Me.testOPOperationCompleted = AddressOf Me.OntestOPOperationCompleted
            End If
            Me.InvokeAsync("testOP", New Object(-1) {}, Me.testOPOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises testOPCompleted when subscribed; as everywhere else, an unhandled outcome is
        ''' discarded.
        ''' </summary>
        Private Sub OntestOPOperationCompleted(ByVal arg As Object)
            If (Not (Me.testOPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent testOPCompleted(Me, New testOPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base method and simply forwards to it, so behaviour is the base class's.
        ''' userState must be the same object passed to an Async call; that call's Completed event
        ''' then reports Cancelled as True. A call started with no userState was given Nothing.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether an address counts as a local development endpoint; the constructor and
        ''' the Url setter both rely on it.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url, or one that is the String.Empty reference, returns False before any
            ' parsing, so an unset address is never treated as local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes this constructor throw UriFormatException,
            ' which propagates to the constructor or to the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
