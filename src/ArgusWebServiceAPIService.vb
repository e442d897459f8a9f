' Exposes a remote SOAP service to the rest of the program as ordinary methods on one client class
' built on the framework's SoapHttpClientProtocol. Each remote operation has a blocking function
' that packs its arguments into a document-literal, wrapped request and casts the first returned
' value. Each also has a pair of Async overloads that start the same request without blocking and
' later raise a matching Completed event through a private handler. The constructor reads the
' endpoint from application settings. The shadowed Url and UseDefaultCredentials properties share
' one flag, so default credentials switched on for a local high-port endpoint are switched off
' again when the endpoint moves elsewhere, unless the caller chose them. Apart from that flag and
' a first-use cache of completion delegates, the class keeps no state between calls, so callers
' pass every value, including any session identifier, on each call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Binds the class to the named SOAP port binding in the service namespace, while the inherited
''' SoapHttpClientProtocol does the HTTP transport and the XML serialization of requests and
''' responses. DebuggerStepThrough makes the debugger step over these members instead of into them.
''' DesignerCategory "code" keeps design tools from opening the class on a visual designer surface.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1528.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ArgusWebServiceAPIPortBinding", [Namespace]:="http://ArgusWebServiceAPI/")>  _
Public Class ArgusWebServiceAPIService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Each field of this kind caches the SendOrPostCallback for one operation. It stays Nothing
    ''' until the first Async call of that operation creates it, and the same delegate is then
    ''' handed to InvokeAsync on every later call. So at most one delegate per operation is made for
    ''' the life of the instance, and each delegate is bound to this instance's handler.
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

    ''' <summary>
    ''' Becomes True once a caller assigns UseDefaultCredentials, or at construction when the
    ''' configured endpoint is not local. While it is False, the Url setter may switch default
    ''' credentials off again when the endpoint moves from a local address to a remote one.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean

    ''' <summary>
    ''' Points the client at the endpoint held in the application settings and picks the initial
    ''' credential mode from that endpoint. For a configured URL whose host is localhost on port
    ''' 8080, IsLocalFileSystemWebService returns True: default credentials are enabled and the flag
    ''' is left False, so a later move to a remote URL turns them off. For a remote host, or
    ''' localhost on port 80, the flag becomes True and credentials stay at the base class default.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Assigns through the shadowed Url setter, which tests the base class's current URL before
        ' storing this one. A configured value that is not an absolute URI makes the Uri
        ' constructor in IsLocalFileSystemWebService throw a UriFormatException out of this
        ' constructor on the next line.
        Me.Url = My.MySettings.Default.LORRORIA_com_ralmerix_mpargus_ArgusWebServiceAPIService
        ' Decides from the configured URL alone. The result depends only on the host name text and
        ' the port number, not on any lookup or connection attempt.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' This assignment goes through the shadowed UseDefaultCredentials setter, which also
            ' sets the flag to True. The next line must come after it to put the flag back to
            ' False. Otherwise the Url setter's automatic reset would never run for an instance
            ' created on a local endpoint.
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' A remote starting endpoint counts as an explicit choice, so later Url changes never
            ' alter UseDefaultCredentials on their own.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub

    ''' <summary>
    ''' Shadows the base Url so that changing endpoints can undo the credential choice made
    ''' automatically for a local endpoint. Worked case: constructed on localhost port 8080 (flag
    ''' False, credentials on), then set to a remote host. The old URL is local, the flag is False
    ''' and the new URL is not local, so credentials are switched off before the new URL is stored.
    ''' Had the caller assigned UseDefaultCredentials in between, the flag would be True and their
    ''' setting would be kept.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' The old URL must be tested before the assignment below replaces it. AndAlso
            ' evaluates left to right and stops at the first False, so the new value is parsed
            ' here only when the old URL was local and the flag is still False.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes to MyBase directly rather than through the shadowed property. This keeps
                ' the flag False, so the reset stays automatic and is not recorded as a caller's
                ' choice.
                MyBase.UseDefaultCredentials = false
            End If
            ' Stored only after the test above, which is what lets that test see the previous
            ' endpoint rather than the new one.
            MyBase.Url = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base property so that any caller's assignment, True or False, is recorded as
    ''' explicit. From then on the Url setter leaves the credential setting alone.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            ' The flag is marked after every assignment, including the constructor's own. That is
            ' why the constructor clears the flag again right after enabling credentials for a
            ' local endpoint.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property

    ''' <summary>
    ''' Each Completed event is raised by the matching private On...OperationCompleted handler when
    ''' an Async call finishes, whether with a result, an error or a cancellation. Listeners receive
    ''' this client as sender and an event-args object built from the results array, the error, the
    ''' cancellation flag and the userState. Visual Basic backs each event with a hidden field named
    ''' after the event with an Event suffix, and the handlers test that field for Nothing.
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

    ''' <summary>
    ''' Sends four strings in the order sessionID, addressID, fields, reserved and returns the first
    ''' value of the response. The attribute selects document-literal, wrapped style: the request is
    ''' one element named after the operation in the service namespace. Each parameter becomes an
    ''' unqualified child element named after the parameter, so renaming a parameter changes the XML
    ''' the server receives. A SOAP fault surfaces as a SoapException and a transport failure as a
    ''' WebException, and both are thrown to the caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getAddress(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addressID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal fields As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        ' Invoke finds this method's serialization metadata by the name passed here, so the string
        ' must match the method name exactly. The array must list the arguments in the signature's
        ' order, because values are paired with parameters by position, not by name.
        Dim results() As Object = Me.Invoke("getAddress", New Object() {sessionID, addressID, fields, reserved})
        ' results(0) holds the element marked "return" in the response. If it is Nothing, the cast
        ' to String yields Nothing rather than raising an error.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Convenience overload that forwards Nothing as userState. The completed event's UserState is
    ''' then Nothing, so concurrent getAddressAsync calls cannot be told apart by their state.
    ''' </summary>
    Public Overloads Sub getAddressAsync(ByVal sessionID As String, ByVal addressID As String, ByVal fields As String, ByVal reserved As String)
        Me.getAddressAsync(sessionID, addressID, fields, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Starts getAddress without blocking. The completion delegate is created on first use and
    ''' cached, then InvokeAsync sends the same argument array, in the same order, as the
    ''' synchronous call. When the call ends, the base class posts the cached delegate through the
    ''' synchronization context captured when the call began. In a UI application the event
    ''' therefore runs on the thread that started the call, and failures arrive as the Error on the
    ''' event args instead of being thrown.
    ''' </summary>
    Public Overloads Sub getAddressAsync(ByVal sessionID As String, ByVal addressID As String, ByVal fields As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.getAddressOperationCompleted Is Nothing) Then
            Me.getAddressOperationCompleted = AddressOf Me.OngetAddressOperationCompleted
        End If
        ' A non-Nothing userState must not be shared by two calls outstanding at the same time,
        ' because the base class keys pending operations by that object and rejects the second
        ' one.
        Me.InvokeAsync("getAddress", New Object() {sessionID, addressID, fields, reserved}, Me.getAddressOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs as the completion callback. If no listener is attached to getAddressCompleted, the
    ''' outcome, including any error, is dropped without notice. Otherwise arg is the
    ''' InvokeCompletedEventArgs produced by the base class, and its four parts are copied into a
    ''' getAddressCompletedEventArgs for listeners.
    ''' </summary>
    Private Sub OngetAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.getAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getAddressCompleted(Me, New getAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes only sessionID and returns the string from the first response value. Every operation
    ''' here except initialise and getErrorDetail takes a sessionID first, and the client never
    ''' stores one, so each call must be given it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getVersion(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getVersion", New Object() {sessionID})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub getVersionAsync(ByVal sessionID As String)
        Me.getVersionAsync(sessionID, Nothing)
    End Sub

    ''' <summary>
    ''' Creates the cached callback only on the first getVersionAsync call; later calls reuse it.
    ''' Because the delegate is bound to this instance, every outstanding getVersion call on this
    ''' client reports through the same getVersionCompleted event.
    ''' </summary>
    Public Overloads Sub getVersionAsync(ByVal sessionID As String, ByVal userState As Object)
        If (Me.getVersionOperationCompleted Is Nothing) Then
            Me.getVersionOperationCompleted = AddressOf Me.OngetVersionOperationCompleted
        End If
        Me.InvokeAsync("getVersion", New Object() {sessionID}, Me.getVersionOperationCompleted, userState)
    End Sub

    Private Sub OngetVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.getVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getVersionCompleted(Me, New getVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The only operation here with a Boolean result. If results(0) were Nothing, Visual Basic's
    ''' CType would convert it to False, which the caller could not tell apart from a false answer
    ''' from the server.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function disconnectFromAPI(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Boolean
        Dim results() As Object = Me.Invoke("disconnectFromAPI", New Object() {sessionID})
        Return CType(results(0),Boolean)
    End Function

    Public Overloads Sub disconnectFromAPIAsync(ByVal sessionID As String)
        Me.disconnectFromAPIAsync(sessionID, Nothing)
    End Sub

    ''' <summary>
    ''' Same pattern as the other Async starters. userState travels untouched through the base class
    ''' and returns as UserState on disconnectFromAPICompletedEventArgs.
    ''' </summary>
    Public Overloads Sub disconnectFromAPIAsync(ByVal sessionID As String, ByVal userState As Object)
        If (Me.disconnectFromAPIOperationCompleted Is Nothing) Then
            Me.disconnectFromAPIOperationCompleted = AddressOf Me.OndisconnectFromAPIOperationCompleted
        End If
        Me.InvokeAsync("disconnectFromAPI", New Object() {sessionID}, Me.disconnectFromAPIOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises disconnectFromAPICompleted only when a listener is attached. The Boolean outcome
    ''' stays inside the Results array that the event args are built from, together with any Error
    ''' and the Cancelled flag.
    ''' </summary>
    Private Sub OndisconnectFromAPIOperationCompleted(ByVal arg As Object)
        If (Not (Me.disconnectFromAPICompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent disconnectFromAPICompleted(Me, New disconnectFromAPICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Single-argument lookup on the same synchronous path as getVersion. The request element is
    ''' named getAddressFieldList, and the string result is returned unchanged. The client does no
    ''' parsing or caching, so each call is a fresh round trip.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getAddressFieldList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getAddressFieldList", New Object() {sessionID})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub getAddressFieldListAsync(ByVal sessionID As String)
        Me.getAddressFieldListAsync(sessionID, Nothing)
    End Sub

    ''' <summary>
    ''' userState is passed straight to InvokeAsync and comes back as UserState on the event args.
    ''' That is how a listener matches a result to the request that produced it.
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
    ''' Takes an Integer errorCode and no sessionID; nothing on the client side ties it to an
    ''' earlier call. The value is boxed into the Object array and serialized as an integer element.
    ''' Because Integer is a value type, the element is always written, with 0 sent when the caller
    ''' passes 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getErrorDetail(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal errorCode As Integer) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getErrorDetail", New Object() {errorCode})
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Forwards Nothing as userState, so concurrent getErrorDetailAsync calls cannot be told apart
    ''' by state in their events.
    ''' </summary>
    Public Overloads Sub getErrorDetailAsync(ByVal errorCode As Integer)
        Me.getErrorDetailAsync(errorCode, Nothing)
    End Sub

    Public Overloads Sub getErrorDetailAsync(ByVal errorCode As Integer, ByVal userState As Object)
        If (Me.getErrorDetailOperationCompleted Is Nothing) Then
            Me.getErrorDetailOperationCompleted = AddressOf Me.OngetErrorDetailOperationCompleted
        End If
        Me.InvokeAsync("getErrorDetail", New Object() {errorCode}, Me.getErrorDetailOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Copies the base class's completion data into getErrorDetailCompletedEventArgs. The detail
    ''' string stays in the Results array the args are built from.
    ''' </summary>
    Private Sub OngetErrorDetailOperationCompleted(ByVal arg As Object)
        If (Not (Me.getErrorDetailCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getErrorDetailCompleted(Me, New getErrorDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends sessionID and lookupType in that order. Both are strings, so swapping them still
    ''' compiles and only the server could notice. A Nothing string is left out of the request
    ''' entirely, because the XML serializer omits null elements that are not marked nullable.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getExternalAddressLookupList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal lookupType As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getExternalAddressLookupList", New Object() {sessionID, lookupType})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub getExternalAddressLookupListAsync(ByVal sessionID As String, ByVal lookupType As String)
        Me.getExternalAddressLookupListAsync(sessionID, lookupType, Nothing)
    End Sub

    ''' <summary>
    ''' Starts the lookup without blocking; the argument array must stay in the same order as in the
    ''' synchronous call above.
    ''' </summary>
    Public Overloads Sub getExternalAddressLookupListAsync(ByVal sessionID As String, ByVal lookupType As String, ByVal userState As Object)
        If (Me.getExternalAddressLookupListOperationCompleted Is Nothing) Then
            Me.getExternalAddressLookupListOperationCompleted = AddressOf Me.OngetExternalAddressLookupListOperationCompleted
        End If
        Me.InvokeAsync("getExternalAddressLookupList", New Object() {sessionID, lookupType}, Me.getExternalAddressLookupListOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Casts arg without a type check. The base class passes InvokeCompletedEventArgs to callbacks
    ''' given to InvokeAsync, so the cast holds as long as this delegate is used only there.
    ''' </summary>
    Private Sub OngetExternalAddressLookupListOperationCompleted(ByVal arg As Object)
        If (Not (Me.getExternalAddressLookupListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getExternalAddressLookupListCompleted(Me, New getExternalAddressLookupListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' One sessionID argument and a string answer. Renaming this method or its parameter would
    ''' change the operation or element names in the XML, so these lower-camel names must stay as
    ''' they are.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getExternalLookupTypesList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getExternalLookupTypesList", New Object() {sessionID})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub getExternalLookupTypesListAsync(ByVal sessionID As String)
        Me.getExternalLookupTypesListAsync(sessionID, Nothing)
    End Sub

    ''' <summary>
    ''' Cached-callback starter for getExternalLookupTypesList; its event fires on the context
    ''' captured when the call began.
    ''' </summary>
    Public Overloads Sub getExternalLookupTypesListAsync(ByVal sessionID As String, ByVal userState As Object)
        If (Me.getExternalLookupTypesListOperationCompleted Is Nothing) Then
            Me.getExternalLookupTypesListOperationCompleted = AddressOf Me.OngetExternalLookupTypesListOperationCompleted
        End If
        Me.InvokeAsync("getExternalLookupTypesList", New Object() {sessionID}, Me.getExternalLookupTypesListOperationCompleted, userState)
    End Sub

    Private Sub OngetExternalLookupTypesListOperationCompleted(ByVal arg As Object)
        If (Not (Me.getExternalLookupTypesListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getExternalLookupTypesListCompleted(Me, New getExternalLookupTypesListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same single-sessionID shape. The response string is returned exactly as deserialized, with
    ''' no conversion on the client.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getExtractDataTypeLookupList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getExtractDataTypeLookupList", New Object() {sessionID})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub getExtractDataTypeLookupListAsync(ByVal sessionID As String)
        Me.getExtractDataTypeLookupListAsync(sessionID, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking start for getExtractDataTypeLookupList. Starting several at once is allowed,
    ''' but each needs its own non-Nothing userState, or Nothing.
    ''' </summary>
    Public Overloads Sub getExtractDataTypeLookupListAsync(ByVal sessionID As String, ByVal userState As Object)
        If (Me.getExtractDataTypeLookupListOperationCompleted Is Nothing) Then
            Me.getExtractDataTypeLookupListOperationCompleted = AddressOf Me.OngetExtractDataTypeLookupListOperationCompleted
        End If
        Me.InvokeAsync("getExtractDataTypeLookupList", New Object() {sessionID}, Me.getExtractDataTypeLookupListOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Because the completion is posted through the captured synchronization context, listeners of
    ''' getExtractDataTypeLookupListCompleted can update UI state directly when the call was started
    ''' on a UI thread.
    ''' </summary>
    Private Sub OngetExtractDataTypeLookupListOperationCompleted(ByVal arg As Object)
        If (Not (Me.getExtractDataTypeLookupListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getExtractDataTypeLookupListCompleted(Me, New getExtractDataTypeLookupListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Single-argument call returning a string. The client applies no timeout of its own beyond the
    ''' Timeout property inherited from the base class.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getMessageFieldList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getMessageFieldList", New Object() {sessionID})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub getMessageFieldListAsync(ByVal sessionID As String)
        Me.getMessageFieldListAsync(sessionID, Nothing)
    End Sub

    ''' <summary>
    ''' Cached-delegate starter for getMessageFieldList; its outcome reaches
    ''' getMessageFieldListCompleted.
    ''' </summary>
    Public Overloads Sub getMessageFieldListAsync(ByVal sessionID As String, ByVal userState As Object)
        If (Me.getMessageFieldListOperationCompleted Is Nothing) Then
            Me.getMessageFieldListOperationCompleted = AddressOf Me.OngetMessageFieldListOperationCompleted
        End If
        Me.InvokeAsync("getMessageFieldList", New Object() {sessionID}, Me.getMessageFieldListOperationCompleted, userState)
    End Sub

    Private Sub OngetMessageFieldListOperationCompleted(ByVal arg As Object)
        If (Not (Me.getMessageFieldListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getMessageFieldListCompleted(Me, New getMessageFieldListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes messageIDs as one string, so any list of IDs must already be joined into a single
    ''' value by the caller. The client does no splitting; it only XML-escapes the text as it writes
    ''' it. The four arguments go out as sessionID, messageIDs, extractDataType, reserved.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getMessagePayload(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageIDs As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal extractDataType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getMessagePayload", New Object() {sessionID, messageIDs, extractDataType, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub getMessagePayloadAsync(ByVal sessionID As String, ByVal messageIDs As String, ByVal extractDataType As String, ByVal reserved As String)
        Me.getMessagePayloadAsync(sessionID, messageIDs, extractDataType, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Sends the same four strings as the blocking version. The payload string reaches listeners
    ''' only through the event args' results.
    ''' </summary>
    Public Overloads Sub getMessagePayloadAsync(ByVal sessionID As String, ByVal messageIDs As String, ByVal extractDataType As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.getMessagePayloadOperationCompleted Is Nothing) Then
            Me.getMessagePayloadOperationCompleted = AddressOf Me.OngetMessagePayloadOperationCompleted
        End If
        Me.InvokeAsync("getMessagePayload", New Object() {sessionID, messageIDs, extractDataType, reserved}, Me.getMessagePayloadOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Builds getMessagePayloadCompletedEventArgs from the base class's outcome. A response of any
    ''' size is already fully read and deserialized by the time this runs.
    ''' </summary>
    Private Sub OngetMessagePayloadOperationCompleted(ByVal arg As Object)
        If (Not (Me.getMessagePayloadCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getMessagePayloadCompleted(Me, New getMessagePayloadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Four strings in the order sessionID, messageID, returnType, reserved; the string result is
    ''' returned as received. Any string left as Nothing is omitted from the request rather than
    ''' sent empty.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getMessageStatus(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("getMessageStatus", New Object() {sessionID, messageID, returnType, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub getMessageStatusAsync(ByVal sessionID As String, ByVal messageID As String, ByVal returnType As String, ByVal reserved As String)
        Me.getMessageStatusAsync(sessionID, messageID, returnType, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking form of getMessageStatus, using the cached getMessageStatusOperationCompleted
    ''' delegate.
    ''' </summary>
    Public Overloads Sub getMessageStatusAsync(ByVal sessionID As String, ByVal messageID As String, ByVal returnType As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.getMessageStatusOperationCompleted Is Nothing) Then
            Me.getMessageStatusOperationCompleted = AddressOf Me.OngetMessageStatusOperationCompleted
        End If
        Me.InvokeAsync("getMessageStatus", New Object() {sessionID, messageID, returnType, reserved}, Me.getMessageStatusOperationCompleted, userState)
    End Sub

    Private Sub OngetMessageStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.getMessageStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getMessageStatusCompleted(Me, New getMessageStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' One sessionID argument, string result. Like every synchronous call here, it blocks the
    ''' calling thread until the response is read or the inherited Timeout expires.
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
    ''' Starts getStatusList on a background request; the caller's thread returns immediately.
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
    ''' Same one-argument, string-result shape as getStatusList, under its own operation name
    ''' getSearchTypesList.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getSearchTypesList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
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
    ''' Raises getSearchTypesListCompleted only when a listener is attached; otherwise the completed
    ''' call leaves no trace.
    ''' </summary>
    Private Sub OngetSearchTypesListOperationCompleted(ByVal arg As Object)
        If (Not (Me.getSearchTypesListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getSearchTypesListCompleted(Me, New getSearchTypesListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes user and password instead of a sessionID and returns a string. Both values are written
    ''' as plain child elements of the request body. Whatever protects them in transit comes from
    ''' the endpoint's scheme, because the client adds nothing beyond XML escaping.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function initialise(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal user As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("initialise", New Object() {user, password})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub initialiseAsync(ByVal user As String, ByVal password As String)
        Me.initialiseAsync(user, password, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking form of initialise. The password is held in the argument array until the
    ''' request is written.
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
    ''' Returns an Integer. If results(0) were Nothing, CType would yield 0, so a missing value and
    ''' a zero from the server look the same to the caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function invokeSendReceive(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Integer
        ' The single-element array still has to match the signature; Invoke pairs it with
        ' sessionID by position.
        Dim results() As Object = Me.Invoke("invokeSendReceive", New Object() {sessionID})
        Return CType(results(0),Integer)
    End Function

    Public Overloads Sub invokeSendReceiveAsync(ByVal sessionID As String)
        Me.invokeSendReceiveAsync(sessionID, Nothing)
    End Sub

    ''' <summary>
    ''' Starts invokeSendReceive without blocking. The Integer result arrives boxed in the results
    ''' array of the event args.
    ''' </summary>
    Public Overloads Sub invokeSendReceiveAsync(ByVal sessionID As String, ByVal userState As Object)
        If (Me.invokeSendReceiveOperationCompleted Is Nothing) Then
            Me.invokeSendReceiveOperationCompleted = AddressOf Me.OninvokeSendReceiveOperationCompleted
        End If
        Me.InvokeAsync("invokeSendReceive", New Object() {sessionID}, Me.invokeSendReceiveOperationCompleted, userState)
    End Sub

    Private Sub OninvokeSendReceiveOperationCompleted(ByVal arg As Object)
        If (Not (Me.invokeSendReceiveCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent invokeSendReceiveCompleted(Me, New invokeSendReceiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends 17 values in a fixed order: eleven search strings, three Booleans, two Integers and
    ''' reserved, starting with sessionID. Booleans and Integers are value types, so they are always
    ''' sent, False and 0 included. A Nothing string is omitted. Dates such as
    ''' returnLastUpdatedSince are plain strings, so the caller must format them as the server
    ''' expects; the client does no conversion.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function listAddresses(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchOrgName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchSuburbsAndPostcodes As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchSurroundingSuburbs As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchServiceCategoryName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPracLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPracFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPracSpeciality As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchSimilarName As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchHSDID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchEIDType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchEIDValue As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnLastUpdatedSince As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchOnline As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnMaxResults As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal startPosition As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        ' Argument order is the only link between these values and their parameters. Many
        ' neighbours are strings, so swapping two compiles without error and changes which element
        ' each value lands in.
        Dim results() As Object = Me.Invoke("listAddresses", New Object() {sessionID, searchOrgName, searchSuburbsAndPostcodes, searchSurroundingSuburbs, searchServiceCategoryName, searchPracLastName, searchPracFirstName, searchPracSpeciality, searchSimilarName, searchHSDID, searchEIDType, searchEIDValue, returnLastUpdatedSince, searchOnline, returnMaxResults, startPosition, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub listAddressesAsync(ByVal sessionID As String, ByVal searchOrgName As String, ByVal searchSuburbsAndPostcodes As String, ByVal searchSurroundingSuburbs As Boolean, ByVal searchServiceCategoryName As String, ByVal searchPracLastName As String, ByVal searchPracFirstName As String, ByVal searchPracSpeciality As String, ByVal searchSimilarName As Boolean, ByVal searchHSDID As String, ByVal searchEIDType As String, ByVal searchEIDValue As String, ByVal returnLastUpdatedSince As String, ByVal searchOnline As Boolean, ByVal returnMaxResults As Integer, ByVal startPosition As Integer, ByVal reserved As String)
        Me.listAddressesAsync(sessionID, searchOrgName, searchSuburbsAndPostcodes, searchSurroundingSuburbs, searchServiceCategoryName, searchPracLastName, searchPracFirstName, searchPracSpeciality, searchSimilarName, searchHSDID, searchEIDType, searchEIDValue, returnLastUpdatedSince, searchOnline, returnMaxResults, startPosition, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Passes the same 17 values plus userState. The long list must be kept in step with the
    ''' synchronous call whenever a parameter changes.
    ''' </summary>
    Public Overloads Sub listAddressesAsync(ByVal sessionID As String, ByVal searchOrgName As String, ByVal searchSuburbsAndPostcodes As String, ByVal searchSurroundingSuburbs As Boolean, ByVal searchServiceCategoryName As String, ByVal searchPracLastName As String, ByVal searchPracFirstName As String, ByVal searchPracSpeciality As String, ByVal searchSimilarName As Boolean, ByVal searchHSDID As String, ByVal searchEIDType As String, ByVal searchEIDValue As String, ByVal returnLastUpdatedSince As String, ByVal searchOnline As Boolean, ByVal returnMaxResults As Integer, ByVal startPosition As Integer, ByVal reserved As String, ByVal userState As Object)
        If (Me.listAddressesOperationCompleted Is Nothing) Then
            Me.listAddressesOperationCompleted = AddressOf Me.OnlistAddressesOperationCompleted
        End If
        Me.InvokeAsync("listAddresses", New Object() {sessionID, searchOrgName, searchSuburbsAndPostcodes, searchSurroundingSuburbs, searchServiceCategoryName, searchPracLastName, searchPracFirstName, searchPracSpeciality, searchSimilarName, searchHSDID, searchEIDType, searchEIDValue, returnLastUpdatedSince, searchOnline, returnMaxResults, startPosition, reserved}, Me.listAddressesOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Wraps the completion data in listAddressesCompletedEventArgs; the string result stays in the
    ''' Results array the args are built from.
    ''' </summary>
    Private Sub OnlistAddressesOperationCompleted(ByVal arg As Object)
        If (Not (Me.listAddressesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent listAddressesCompleted(Me, New listAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Three strings in the order sessionID, addressBookID, reserved, and a string back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function listCategories(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("listCategories", New Object() {sessionID, addressBookID, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub listCategoriesAsync(ByVal sessionID As String, ByVal addressBookID As String, ByVal reserved As String)
        Me.listCategoriesAsync(sessionID, addressBookID, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Starts listCategories without blocking; the same array order as the blocking version
    ''' applies.
    ''' </summary>
    Public Overloads Sub listCategoriesAsync(ByVal sessionID As String, ByVal addressBookID As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.listCategoriesOperationCompleted Is Nothing) Then
            Me.listCategoriesOperationCompleted = AddressOf Me.OnlistCategoriesOperationCompleted
        End If
        Me.InvokeAsync("listCategories", New Object() {sessionID, addressBookID, reserved}, Me.listCategoriesOperationCompleted, userState)
    End Sub

    Private Sub OnlistCategoriesOperationCompleted(ByVal arg As Object)
        If (Not (Me.listCategoriesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent listCategoriesCompleted(Me, New listCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Single sessionID argument. A Nothing sessionID is not rejected on the client; the element is
    ''' simply omitted from the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function listFolders(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("listFolders", New Object() {sessionID})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub listFoldersAsync(ByVal sessionID As String)
        Me.listFoldersAsync(sessionID, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking listFolders using the cached listFoldersOperationCompleted delegate.
    ''' </summary>
    Public Overloads Sub listFoldersAsync(ByVal sessionID As String, ByVal userState As Object)
        If (Me.listFoldersOperationCompleted Is Nothing) Then
            Me.listFoldersOperationCompleted = AddressOf Me.OnlistFoldersOperationCompleted
        End If
        Me.InvokeAsync("listFolders", New Object() {sessionID}, Me.listFoldersOperationCompleted, userState)
    End Sub

    Private Sub OnlistFoldersOperationCompleted(ByVal arg As Object)
        If (Not (Me.listFoldersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent listFoldersCompleted(Me, New listFoldersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends 17 values: sessionID, folder, nine search strings, the Booleans inclDeleted and
    ''' inclArchived, returnFields, then the Integers returnMaxResults and returnStartPosition, and
    ''' reserved. Both Booleans and both Integers are always written, so leaving them at False or 0
    ''' still sends those values. The start and end dates travel as strings exactly as given.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function listMessages(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal folder As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchMessageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchMessageStatus As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchStartDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchEndDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPatientGivenName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchPatientSurname As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchSendersName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchRecipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal searchReportType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal inclDeleted As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal inclArchived As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnFields As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnMaxResults As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal returnStartPosition As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        ' The two Integers come just before reserved. Reordering the Boolean or Integer pairs
        ' would still compile, because values are matched only by position.
        Dim results() As Object = Me.Invoke("listMessages", New Object() {sessionID, folder, searchMessageID, searchMessageStatus, searchStartDate, searchEndDate, searchPatientGivenName, searchPatientSurname, searchSendersName, searchRecipientName, searchReportType, inclDeleted, inclArchived, returnFields, returnMaxResults, returnStartPosition, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub listMessagesAsync(ByVal sessionID As String, ByVal folder As String, ByVal searchMessageID As String, ByVal searchMessageStatus As String, ByVal searchStartDate As String, ByVal searchEndDate As String, ByVal searchPatientGivenName As String, ByVal searchPatientSurname As String, ByVal searchSendersName As String, ByVal searchRecipientName As String, ByVal searchReportType As String, ByVal inclDeleted As Boolean, ByVal inclArchived As Boolean, ByVal returnFields As String, ByVal returnMaxResults As Integer, ByVal returnStartPosition As Integer, ByVal reserved As String)
        Me.listMessagesAsync(sessionID, folder, searchMessageID, searchMessageStatus, searchStartDate, searchEndDate, searchPatientGivenName, searchPatientSurname, searchSendersName, searchRecipientName, searchReportType, inclDeleted, inclArchived, returnFields, returnMaxResults, returnStartPosition, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Sends the same 17 values as the blocking listMessages plus userState.
    ''' </summary>
    Public Overloads Sub listMessagesAsync(ByVal sessionID As String, ByVal folder As String, ByVal searchMessageID As String, ByVal searchMessageStatus As String, ByVal searchStartDate As String, ByVal searchEndDate As String, ByVal searchPatientGivenName As String, ByVal searchPatientSurname As String, ByVal searchSendersName As String, ByVal searchRecipientName As String, ByVal searchReportType As String, ByVal inclDeleted As Boolean, ByVal inclArchived As Boolean, ByVal returnFields As String, ByVal returnMaxResults As Integer, ByVal returnStartPosition As Integer, ByVal reserved As String, ByVal userState As Object)
        If (Me.listMessagesOperationCompleted Is Nothing) Then
            Me.listMessagesOperationCompleted = AddressOf Me.OnlistMessagesOperationCompleted
        End If
        Me.InvokeAsync("listMessages", New Object() {sessionID, folder, searchMessageID, searchMessageStatus, searchStartDate, searchEndDate, searchPatientGivenName, searchPatientSurname, searchSendersName, searchRecipientName, searchReportType, inclDeleted, inclArchived, returnFields, returnMaxResults, returnStartPosition, reserved}, Me.listMessagesOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Builds listMessagesCompletedEventArgs from the base class's outcome for listeners of
    ''' listMessagesCompleted.
    ''' </summary>
    Private Sub OnlistMessagesOperationCompleted(ByVal arg As Object)
        If (Not (Me.listMessagesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent listMessagesCompleted(Me, New listMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends 18 values, including the Boolean wrapCDAPackageInHL7 and the byte array
    ''' documentCDAPackage. The bytes are written as base64 text, which is about four characters for
    ''' every three bytes. A 300000-byte package becomes 400000 characters inside the request, and
    ''' the whole request is held in memory while it is built. Because the element is marked
    ''' nullable, a Nothing array is sent as an explicit nil element rather than omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function queueCDAPackage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientDOB As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal packageDocumentID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal packageDocumentType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal packageSegmentLabel As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal packageReportDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal wrapCDAPackageInHL7 As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal documentCDAPackage() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientOrganisationName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        ' The byte array sits at position 11 of 18, between the Boolean and
        ' recipientAddressBookID; the server reads it only from that element.
        Dim results() As Object = Me.Invoke("queueCDAPackage", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, packageDocumentID, packageDocumentType, packageSegmentLabel, packageReportDate, wrapCDAPackageInHL7, documentCDAPackage, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub queueCDAPackageAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal packageDocumentID As String, ByVal packageDocumentType As String, ByVal packageSegmentLabel As String, ByVal packageReportDate As String, ByVal wrapCDAPackageInHL7 As Boolean, ByVal documentCDAPackage() As Byte, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String)
        Me.queueCDAPackageAsync(sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, packageDocumentID, packageDocumentType, packageSegmentLabel, packageReportDate, wrapCDAPackageInHL7, documentCDAPackage, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking form of queueCDAPackage. The byte array reference goes into the argument array,
    ''' so the caller should leave its contents unchanged until the call completes.
    ''' </summary>
    Public Overloads Sub queueCDAPackageAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal packageDocumentID As String, ByVal packageDocumentType As String, ByVal packageSegmentLabel As String, ByVal packageReportDate As String, ByVal wrapCDAPackageInHL7 As Boolean, ByVal documentCDAPackage() As Byte, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.queueCDAPackageOperationCompleted Is Nothing) Then
            Me.queueCDAPackageOperationCompleted = AddressOf Me.OnqueueCDAPackageOperationCompleted
        End If
        Me.InvokeAsync("queueCDAPackage", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, packageDocumentID, packageDocumentType, packageSegmentLabel, packageReportDate, wrapCDAPackageInHL7, documentCDAPackage, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved}, Me.queueCDAPackageOperationCompleted, userState)
    End Sub

    Private Sub OnqueueCDAPackageOperationCompleted(ByVal arg As Object)
        If (Not (Me.queueCDAPackageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent queueCDAPackageCompleted(Me, New queueCDAPackageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Six arguments: four strings, the attachment bytes as nullable base64, and reserved. Nothing
    ''' for attachment is sent as a nil element; an empty array is sent as an empty element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function queueHL7Document(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal attachment() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("queueHL7Document", New Object() {sessionID, recipientAddressBookID, recipientServiceCategory, senderAddressBookID, attachment, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub queueHL7DocumentAsync(ByVal sessionID As String, ByVal recipientAddressBookID As String, ByVal recipientServiceCategory As String, ByVal senderAddressBookID As String, ByVal attachment() As Byte, ByVal reserved As String)
        Me.queueHL7DocumentAsync(sessionID, recipientAddressBookID, recipientServiceCategory, senderAddressBookID, attachment, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Starts queueHL7Document without blocking; the result string comes back through
    ''' queueHL7DocumentCompleted.
    ''' </summary>
    Public Overloads Sub queueHL7DocumentAsync(ByVal sessionID As String, ByVal recipientAddressBookID As String, ByVal recipientServiceCategory As String, ByVal senderAddressBookID As String, ByVal attachment() As Byte, ByVal reserved As String, ByVal userState As Object)
        If (Me.queueHL7DocumentOperationCompleted Is Nothing) Then
            Me.queueHL7DocumentOperationCompleted = AddressOf Me.OnqueueHL7DocumentOperationCompleted
        End If
        Me.InvokeAsync("queueHL7Document", New Object() {sessionID, recipientAddressBookID, recipientServiceCategory, senderAddressBookID, attachment, reserved}, Me.queueHL7DocumentOperationCompleted, userState)
    End Sub

    Private Sub OnqueueHL7DocumentOperationCompleted(ByVal arg As Object)
        If (Not (Me.queueHL7DocumentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent queueHL7DocumentCompleted(Me, New queueHL7DocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' addressIdList is one string, so several IDs must already be combined by the caller. The call
    ''' sends sessionID, addressIdList, reserved.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function removeAddress(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addressIdList As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("removeAddress", New Object() {sessionID, addressIdList, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub removeAddressAsync(ByVal sessionID As String, ByVal addressIdList As String, ByVal reserved As String)
        Me.removeAddressAsync(sessionID, addressIdList, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking removeAddress; the same three-element order as the blocking call.
    ''' </summary>
    Public Overloads Sub removeAddressAsync(ByVal sessionID As String, ByVal addressIdList As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.removeAddressOperationCompleted Is Nothing) Then
            Me.removeAddressOperationCompleted = AddressOf Me.OnremoveAddressOperationCompleted
        End If
        Me.InvokeAsync("removeAddress", New Object() {sessionID, addressIdList, reserved}, Me.removeAddressOperationCompleted, userState)
    End Sub

    Private Sub OnremoveAddressOperationCompleted(ByVal arg As Object)
        If (Not (Me.removeAddressCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent removeAddressCompleted(Me, New removeAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Four strings (sessionID, messageID, fields, reserved) in the same shape as getAddress, with
    ''' a string result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function retrieveMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal fields As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("retrieveMessage", New Object() {sessionID, messageID, fields, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub retrieveMessageAsync(ByVal sessionID As String, ByVal messageID As String, ByVal fields As String, ByVal reserved As String)
        Me.retrieveMessageAsync(sessionID, messageID, fields, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Starts retrieveMessage on the cached delegate; the outcome goes to retrieveMessageCompleted.
    ''' </summary>
    Public Overloads Sub retrieveMessageAsync(ByVal sessionID As String, ByVal messageID As String, ByVal fields As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.retrieveMessageOperationCompleted Is Nothing) Then
            Me.retrieveMessageOperationCompleted = AddressOf Me.OnretrieveMessageOperationCompleted
        End If
        Me.InvokeAsync("retrieveMessage", New Object() {sessionID, messageID, fields, reserved}, Me.retrieveMessageOperationCompleted, userState)
    End Sub

    Private Sub OnretrieveMessageOperationCompleted(ByVal arg As Object)
        If (Not (Me.retrieveMessageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent retrieveMessageCompleted(Me, New retrieveMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' startDate and endDate are strings sent as given, while maxResults is an Integer and is
    ''' always sent, 0 included. The six values go out in the order sessionID, fields, startDate,
    ''' endDate, maxResults, reserved.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function retrieveNewMessages(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal fields As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal startDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal endDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal maxResults As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("retrieveNewMessages", New Object() {sessionID, fields, startDate, endDate, maxResults, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub retrieveNewMessagesAsync(ByVal sessionID As String, ByVal fields As String, ByVal startDate As String, ByVal endDate As String, ByVal maxResults As Integer, ByVal reserved As String)
        Me.retrieveNewMessagesAsync(sessionID, fields, startDate, endDate, maxResults, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking retrieveNewMessages. maxResults is boxed into the array just as in the
    ''' synchronous call.
    ''' </summary>
    Public Overloads Sub retrieveNewMessagesAsync(ByVal sessionID As String, ByVal fields As String, ByVal startDate As String, ByVal endDate As String, ByVal maxResults As Integer, ByVal reserved As String, ByVal userState As Object)
        If (Me.retrieveNewMessagesOperationCompleted Is Nothing) Then
            Me.retrieveNewMessagesOperationCompleted = AddressOf Me.OnretrieveNewMessagesOperationCompleted
        End If
        Me.InvokeAsync("retrieveNewMessages", New Object() {sessionID, fields, startDate, endDate, maxResults, reserved}, Me.retrieveNewMessagesOperationCompleted, userState)
    End Sub

    Private Sub OnretrieveNewMessagesOperationCompleted(ByVal arg As Object)
        If (Not (Me.retrieveNewMessagesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent retrieveNewMessagesCompleted(Me, New retrieveNewMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends messageIDs and status as single strings. The client does not check status against any
    ''' list; an unsuitable value is only rejected by the server, as a fault.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setMessageStatus(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageIDs As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal status As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("setMessageStatus", New Object() {sessionID, messageIDs, status, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub setMessageStatusAsync(ByVal sessionID As String, ByVal messageIDs As String, ByVal status As String, ByVal reserved As String)
        Me.setMessageStatusAsync(sessionID, messageIDs, status, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Starts setMessageStatus without blocking; a server fault arrives as the Error on
    ''' setMessageStatusCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub setMessageStatusAsync(ByVal sessionID As String, ByVal messageIDs As String, ByVal status As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.setMessageStatusOperationCompleted Is Nothing) Then
            Me.setMessageStatusOperationCompleted = AddressOf Me.OnsetMessageStatusOperationCompleted
        End If
        Me.InvokeAsync("setMessageStatus", New Object() {sessionID, messageIDs, status, reserved}, Me.setMessageStatusOperationCompleted, userState)
    End Sub

    Private Sub OnsetMessageStatusOperationCompleted(ByVal arg As Object)
        If (Not (Me.setMessageStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent setMessageStatusCompleted(Me, New setMessageStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes sessionID, userName and password. Like initialise, the credentials are plain child
    ''' elements of the request body.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function switchUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal userName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("switchUser", New Object() {sessionID, userName, password})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub switchUserAsync(ByVal sessionID As String, ByVal userName As String, ByVal password As String)
        Me.switchUserAsync(sessionID, userName, password, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking switchUser using the cached switchUserOperationCompleted delegate.
    ''' </summary>
    Public Overloads Sub switchUserAsync(ByVal sessionID As String, ByVal userName As String, ByVal password As String, ByVal userState As Object)
        If (Me.switchUserOperationCompleted Is Nothing) Then
            Me.switchUserOperationCompleted = AddressOf Me.OnswitchUserOperationCompleted
        End If
        Me.InvokeAsync("switchUser", New Object() {sessionID, userName, password}, Me.switchUserOperationCompleted, userState)
    End Sub

    Private Sub OnswitchUserOperationCompleted(ByVal arg As Object)
        If (Not (Me.switchUserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent switchUserCompleted(Me, New switchUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Three strings in the order sessionID, addressBookID, reserved, and a string result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function updateAddressBook(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("updateAddressBook", New Object() {sessionID, addressBookID, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub updateAddressBookAsync(ByVal sessionID As String, ByVal addressBookID As String, ByVal reserved As String)
        Me.updateAddressBookAsync(sessionID, addressBookID, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Starts updateAddressBook without blocking; the same argument order as the blocking call.
    ''' </summary>
    Public Overloads Sub updateAddressBookAsync(ByVal sessionID As String, ByVal addressBookID As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.updateAddressBookOperationCompleted Is Nothing) Then
            Me.updateAddressBookOperationCompleted = AddressOf Me.OnupdateAddressBookOperationCompleted
        End If
        Me.InvokeAsync("updateAddressBook", New Object() {sessionID, addressBookID, reserved}, Me.updateAddressBookOperationCompleted, userState)
    End Sub

    Private Sub OnupdateAddressBookOperationCompleted(ByVal arg As Object)
        If (Not (Me.updateAddressBookCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent updateAddressBookCompleted(Me, New updateAddressBookCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' addServiceCategory is a Boolean and always sent, so passing False is a real value, not an
    ''' omitted one. The values go out in the order sessionID, serviceCategories,
    ''' addServiceCategory, reserved.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function updateArgusServiceCategories(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal serviceCategories As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal addServiceCategory As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("updateArgusServiceCategories", New Object() {sessionID, serviceCategories, addServiceCategory, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub updateArgusServiceCategoriesAsync(ByVal sessionID As String, ByVal serviceCategories As String, ByVal addServiceCategory As Boolean, ByVal reserved As String)
        Me.updateArgusServiceCategoriesAsync(sessionID, serviceCategories, addServiceCategory, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking updateArgusServiceCategories; the Boolean is boxed into the argument array.
    ''' </summary>
    Public Overloads Sub updateArgusServiceCategoriesAsync(ByVal sessionID As String, ByVal serviceCategories As String, ByVal addServiceCategory As Boolean, ByVal reserved As String, ByVal userState As Object)
        If (Me.updateArgusServiceCategoriesOperationCompleted Is Nothing) Then
            Me.updateArgusServiceCategoriesOperationCompleted = AddressOf Me.OnupdateArgusServiceCategoriesOperationCompleted
        End If
        Me.InvokeAsync("updateArgusServiceCategories", New Object() {sessionID, serviceCategories, addServiceCategory, reserved}, Me.updateArgusServiceCategoriesOperationCompleted, userState)
    End Sub

    Private Sub OnupdateArgusServiceCategoriesOperationCompleted(ByVal arg As Object)
        If (Not (Me.updateArgusServiceCategoriesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent updateArgusServiceCategoriesCompleted(Me, New updateArgusServiceCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends 19 values. documents is a jagged byte array serialized as repeated elements named
    ''' "documents", one per inner array and each in base64. Three inner arrays give three sibling
    ''' elements in array order. An inner Nothing becomes a nil element because of IsNullable, while
    ''' a Nothing outer array writes no documents elements at all.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function queueDocument(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientDOB As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reference As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentSegmentLabel As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reportDate As String, <System.Xml.Serialization.XmlElementAttribute("documents", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal documents()() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientOrganisationName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        ' documents sits at position 12 of 19, between reportDate and recipientAddressBookID; its
        ' position and the element name set by the attribute must both stay as they are.
        Dim results() As Object = Me.Invoke("queueDocument", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub queueDocumentAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentSegmentLabel As String, ByVal documentTitle As String, ByVal reportDate As String, ByVal documents()() As Byte, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String)
        Me.queueDocumentAsync(sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking queueDocument. The jagged array is passed by reference, so its contents should
    ''' stay unchanged until the call completes.
    ''' </summary>
    Public Overloads Sub queueDocumentAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentSegmentLabel As String, ByVal documentTitle As String, ByVal reportDate As String, ByVal documents()() As Byte, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.queueDocumentOperationCompleted Is Nothing) Then
            Me.queueDocumentOperationCompleted = AddressOf Me.OnqueueDocumentOperationCompleted
        End If
        Me.InvokeAsync("queueDocument", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved}, Me.queueDocumentOperationCompleted, userState)
    End Sub

    Private Sub OnqueueDocumentOperationCompleted(ByVal arg As Object)
        If (Not (Me.queueDocumentCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent queueDocumentCompleted(Me, New queueDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same 19 positions as queueDocument, but documents is a single String, written as escaped XML
    ''' text rather than base64. The two calls are therefore not interchangeable even though their
    ''' argument lists line up.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function queueDocumentWithFileName(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientFirstName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientLastName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal patientDOB As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reference As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentType As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentSegmentLabel As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documentTitle As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reportDate As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal documents As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientOrganisationName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientServiceCategory As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderName As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal senderAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("queueDocumentWithFileName", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub queueDocumentWithFileNameAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentSegmentLabel As String, ByVal documentTitle As String, ByVal reportDate As String, ByVal documents As String, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String)
        Me.queueDocumentWithFileNameAsync(sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Starts queueDocumentWithFileName without blocking; the string documents value goes in the
    ''' same position as in the blocking call.
    ''' </summary>
    Public Overloads Sub queueDocumentWithFileNameAsync(ByVal sessionID As String, ByVal patientTitle As String, ByVal patientFirstName As String, ByVal patientLastName As String, ByVal patientDOB As String, ByVal reference As String, ByVal documentID As String, ByVal documentType As String, ByVal documentSegmentLabel As String, ByVal documentTitle As String, ByVal reportDate As String, ByVal documents As String, ByVal recipientAddressBookID As String, ByVal recipientOrganisationName As String, ByVal recipientName As String, ByVal recipientServiceCategory As String, ByVal senderName As String, ByVal senderAddressBookID As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.queueDocumentWithFileNameOperationCompleted Is Nothing) Then
            Me.queueDocumentWithFileNameOperationCompleted = AddressOf Me.OnqueueDocumentWithFileNameOperationCompleted
        End If
        Me.InvokeAsync("queueDocumentWithFileName", New Object() {sessionID, patientTitle, patientFirstName, patientLastName, patientDOB, reference, documentID, documentType, documentSegmentLabel, documentTitle, reportDate, documents, recipientAddressBookID, recipientOrganisationName, recipientName, recipientServiceCategory, senderName, senderAddressBookID, reserved}, Me.queueDocumentWithFileNameOperationCompleted, userState)
    End Sub

    Private Sub OnqueueDocumentWithFileNameOperationCompleted(ByVal arg As Object)
        If (Not (Me.queueDocumentWithFileNameCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent queueDocumentWithFileNameCompleted(Me, New queueDocumentWithFileNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Three arguments, with the middle one a nullable base64 byte array; Nothing is sent as a nil
    ''' element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function queueApplicationAcknowledgement(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> ByVal applicationAcknowledgement() As Byte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("queueApplicationAcknowledgement", New Object() {sessionID, applicationAcknowledgement, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub queueApplicationAcknowledgementAsync(ByVal sessionID As String, ByVal applicationAcknowledgement() As Byte, ByVal reserved As String)
        Me.queueApplicationAcknowledgementAsync(sessionID, applicationAcknowledgement, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking queueApplicationAcknowledgement; the byte array is serialized when the base
    ''' class writes the request.
    ''' </summary>
    Public Overloads Sub queueApplicationAcknowledgementAsync(ByVal sessionID As String, ByVal applicationAcknowledgement() As Byte, ByVal reserved As String, ByVal userState As Object)
        If (Me.queueApplicationAcknowledgementOperationCompleted Is Nothing) Then
            Me.queueApplicationAcknowledgementOperationCompleted = AddressOf Me.OnqueueApplicationAcknowledgementOperationCompleted
        End If
        Me.InvokeAsync("queueApplicationAcknowledgement", New Object() {sessionID, applicationAcknowledgement, reserved}, Me.queueApplicationAcknowledgementOperationCompleted, userState)
    End Sub

    Private Sub OnqueueApplicationAcknowledgementOperationCompleted(ByVal arg As Object)
        If (Not (Me.queueApplicationAcknowledgementCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent queueApplicationAcknowledgementCompleted(Me, New queueApplicationAcknowledgementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends sessionID, messageID, reserved and returns the server's string unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function resendMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("resendMessage", New Object() {sessionID, messageID, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub resendMessageAsync(ByVal sessionID As String, ByVal messageID As String, ByVal reserved As String)
        Me.resendMessageAsync(sessionID, messageID, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Starts resendMessage on the cached delegate; a fault reaches listeners as the Error on the
    ''' event args.
    ''' </summary>
    Public Overloads Sub resendMessageAsync(ByVal sessionID As String, ByVal messageID As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.resendMessageOperationCompleted Is Nothing) Then
            Me.resendMessageOperationCompleted = AddressOf Me.OnresendMessageOperationCompleted
        End If
        Me.InvokeAsync("resendMessage", New Object() {sessionID, messageID, reserved}, Me.resendMessageOperationCompleted, userState)
    End Sub

    Private Sub OnresendMessageOperationCompleted(ByVal arg As Object)
        If (Not (Me.resendMessageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent resendMessageCompleted(Me, New resendMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' recipientAddressBookID comes before messageID. Both are strings, so a swapped call compiles
    ''' and sends each value under the wrong element name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ArgusWebServiceAPI/", ResponseNamespace:="http://ArgusWebServiceAPI/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function forwardMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal recipientAddressBookID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal messageID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal reserved As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        Dim results() As Object = Me.Invoke("forwardMessage", New Object() {sessionID, recipientAddressBookID, messageID, reserved})
        Return CType(results(0),String)
    End Function

    Public Overloads Sub forwardMessageAsync(ByVal sessionID As String, ByVal recipientAddressBookID As String, ByVal messageID As String, ByVal reserved As String)
        Me.forwardMessageAsync(sessionID, recipientAddressBookID, messageID, reserved, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking forwardMessage with the same four-value order as the blocking call.
    ''' </summary>
    Public Overloads Sub forwardMessageAsync(ByVal sessionID As String, ByVal recipientAddressBookID As String, ByVal messageID As String, ByVal reserved As String, ByVal userState As Object)
        If (Me.forwardMessageOperationCompleted Is Nothing) Then
            Me.forwardMessageOperationCompleted = AddressOf Me.OnforwardMessageOperationCompleted
        End If
        Me.InvokeAsync("forwardMessage", New Object() {sessionID, recipientAddressBookID, messageID, reserved}, Me.forwardMessageOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Last of the per-operation handlers, with the same rule: no listener means the outcome is
    ''' discarded.
    ''' </summary>
    Private Sub OnforwardMessageOperationCompleted(ByVal arg As Object)
        If (Not (Me.forwardMessageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent forwardMessageCompleted(Me, New forwardMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Shadows the base method only to forward to it. The pending call whose userState matches is
    ''' cancelled, and its handler still runs, reporting Cancelled as True on the event args.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub

    ''' <summary>
    ''' Returns True only for a URL whose host equals "localhost", compared without regard to case,
    ''' and whose port is 1024 or higher. For example, localhost on port 8080 gives True, while
    ''' localhost on port 80, or with no port on http (which Uri reports as 80), gives False. A host
    ''' written as a numeric loopback address does not match the text test.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Guards against Nothing and the String.Empty reference before the Uri constructor runs.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' A relative or malformed URL makes this constructor throw UriFormatException, which
        ' propagates to the Url setter or the constructor that called this method.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Both conditions must hold; a high port on any other host, or localhost on a port below
        ' 1024, falls through to False.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class
