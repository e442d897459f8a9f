Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ArgusWebServiceAPI_V2
    
    ''' <summary>
    ''' Each delegate here is the handler type for one Completed event of the ArgusWebServiceAPI_V2
    ''' proxy, named after its operation. Its e parameter is that operation's CompletedEventArgs
    ''' type from this same namespace. The LORRORIA namespace declares delegates with many of the same
    ''' names. They are separate types, so an instance of one cannot be assigned where the other is
    ''' expected, and a file importing both namespaces must qualify these names. Updating the web
    ''' reference rewrites this file, so hand edits here do not last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub initialiseCompletedEventHandler(ByVal sender As Object, ByVal e As initialiseCompletedEventArgs)
    
    ''' <summary>
    ''' Ten operations have a handler type only in this namespace and none in LORRORIA: testOP,
    ''' searchHPDForHPII, searchForPatientIHI, forwardMessage, queueArgusWordDocument, getAddress,
    ''' connectUserToDatabase, disconnectFromAPI, getAddressFieldList and getArgusWordAddresses.
    ''' Code that handles their completion must use the delegates declared here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub testOPCompletedEventHandler(ByVal sender As Object, ByVal e As testOPCompletedEventArgs)
    
    ''' <summary>
    ''' All delegates share the sender/e event shape. Visual Basic relaxed delegate conversion lets
    ''' AddressOf bind a method with exactly these parameters, or with no parameters at all. A
    ''' method whose e is typed to the LORRORIA args class of the same name does not match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getVersionCompletedEventHandler(ByVal sender As Object, ByVal e As getVersionCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the listMessages Completed event. Because sender is typed As Object, a
    ''' handler must cast it to reach the proxy that raised the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub listMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As listMessagesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getStatusList Completed event. Its e type differs from every other
    ''' delegate here, so a method written for one of them cannot be attached to this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getStatusListCompletedEventHandler(ByVal sender As Object, ByVal e As getStatusListCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getMessageStatus Completed event. It is separate from
    ''' setMessageStatusCompletedEventHandler below, and each delegate's e is that operation's own
    ''' args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getMessageStatusCompletedEventHandler(ByVal sender As Object, ByVal e As getMessageStatusCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the setMessageStatus Completed event. It cannot take a method written for
    ''' the getMessageStatus handler, because the two e types differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub setMessageStatusCompletedEventHandler(ByVal sender As Object, ByVal e As setMessageStatusCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the retrieveMessage Completed event. It is separate from
    ''' retrieveNewMessagesCompletedEventHandler, which has its own e type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub retrieveMessageCompletedEventHandler(ByVal sender As Object, ByVal e As retrieveMessageCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the searchHPDForHPII Completed event. It is declared only in this
    ''' namespace, so no LORRORIA name can clash with it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub searchHPDForHPIICompletedEventHandler(ByVal sender As Object, ByVal e As searchHPDForHPIICompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the searchForPatientIHI Completed event. It is declared only in this
    ''' namespace, so importing both namespaces needs no qualification for this name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub searchForPatientIHICompletedEventHandler(ByVal sender As Object, ByVal e As searchForPatientIHICompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the resendMessage Completed event. It has a same-named counterpart in
    ''' LORRORIA, so a file importing both must qualify it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub resendMessageCompletedEventHandler(ByVal sender As Object, ByVal e As resendMessageCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the forwardMessage Completed event. Its e type is distinct from
    ''' resendMessage's, so one handler method cannot serve both events.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub forwardMessageCompletedEventHandler(ByVal sender As Object, ByVal e As forwardMessageCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the queueApplicationAcknowledgement Completed event. Like every delegate
    ''' here, it is a Sub, so a handler returns nothing to the proxy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub queueApplicationAcknowledgementCompletedEventHandler(ByVal sender As Object, ByVal e As queueApplicationAcknowledgementCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the queueCDAPackage Completed event. It is one of several queue handlers,
    ''' and each takes its own operation's args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub queueCDAPackageCompletedEventHandler(ByVal sender As Object, ByVal e As queueCDAPackageCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the queueDocument Completed event. It is distinct from
    ''' queueDocumentWithFileNameCompletedEventHandler, so the two events need separate handler
    ''' methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub queueDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As queueDocumentCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the queueHL7Document Completed event. Its e is
    ''' queueHL7DocumentCompletedEventArgs from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub queueHL7DocumentCompletedEventHandler(ByVal sender As Object, ByVal e As queueHL7DocumentCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the queueDocumentWithFileName Completed event. A handler for plain
    ''' queueDocument cannot be attached here, because the e types differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub queueDocumentWithFileNameCompletedEventHandler(ByVal sender As Object, ByVal e As queueDocumentWithFileNameCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the queueArgusWordDocument Completed event. It exists only in this
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub queueArgusWordDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As queueArgusWordDocumentCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the listFolders Completed event. Its e is listFoldersCompletedEventArgs
    ''' from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub listFoldersCompletedEventHandler(ByVal sender As Object, ByVal e As listFoldersCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the retrieveNewMessages Completed event. It is separate from
    ''' retrieveMessageCompletedEventHandler above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub retrieveNewMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As retrieveNewMessagesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the invokeSendReceive Completed event. Its e is
    ''' invokeSendReceiveCompletedEventArgs from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub invokeSendReceiveCompletedEventHandler(ByVal sender As Object, ByVal e As invokeSendReceiveCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getMessagePayload Completed event. Its e is
    ''' getMessagePayloadCompletedEventArgs from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getMessagePayloadCompletedEventHandler(ByVal sender As Object, ByVal e As getMessagePayloadCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getErrorDetail Completed event. Its e is
    ''' getErrorDetailCompletedEventArgs from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getErrorDetailCompletedEventHandler(ByVal sender As Object, ByVal e As getErrorDetailCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the updateAddressBook Completed event. It is one of several address-book
    ''' handlers, each with its own e type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub updateAddressBookCompletedEventHandler(ByVal sender As Object, ByVal e As updateAddressBookCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the listAddresses Completed event. Its e type differs from getAddress's and
    ''' removeAddress's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub listAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As listAddressesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the removeAddress Completed event. Its e is removeAddressCompletedEventArgs
    ''' from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub removeAddressCompletedEventHandler(ByVal sender As Object, ByVal e As removeAddressCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getAddress Completed event. It is declared only in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getAddressCompletedEventHandler(ByVal sender As Object, ByVal e As getAddressCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the connectUserToDatabase Completed event. It is declared only in this
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub connectUserToDatabaseCompletedEventHandler(ByVal sender As Object, ByVal e As connectUserToDatabaseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the switchUser Completed event. Its e is switchUserCompletedEventArgs from
    ''' this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub switchUserCompletedEventHandler(ByVal sender As Object, ByVal e As switchUserCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the disconnectFromAPI Completed event. It is declared only in this
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub disconnectFromAPICompletedEventHandler(ByVal sender As Object, ByVal e As disconnectFromAPICompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getSearchTypesList Completed event. Its e is
    ''' getSearchTypesListCompletedEventArgs from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getSearchTypesListCompletedEventHandler(ByVal sender As Object, ByVal e As getSearchTypesListCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the listCategories Completed event. It is separate from the handler for
    ''' updateArgusServiceCategories.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub listCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As listCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the updateArgusServiceCategories Completed event. Its e is that operation's
    ''' args class from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub updateArgusServiceCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As updateArgusServiceCategoriesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getExtractDataTypeLookupList Completed event. Its e is that operation's
    ''' args class from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getExtractDataTypeLookupListCompletedEventHandler(ByVal sender As Object, ByVal e As getExtractDataTypeLookupListCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getMessageFieldList Completed event. It is distinct from
    ''' getAddressFieldListCompletedEventHandler, although the two names are alike.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getMessageFieldListCompletedEventHandler(ByVal sender As Object, ByVal e As getMessageFieldListCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getExternalLookupTypesList Completed event. Its e is that operation's
    ''' args class from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getExternalLookupTypesListCompletedEventHandler(ByVal sender As Object, ByVal e As getExternalLookupTypesListCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getExternalAddressLookupList Completed event. Its e is that operation's
    ''' args class from this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getExternalAddressLookupListCompletedEventHandler(ByVal sender As Object, ByVal e As getExternalAddressLookupListCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getAddressFieldList Completed event. It is declared only in this
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getAddressFieldListCompletedEventHandler(ByVal sender As Object, ByVal e As getAddressFieldListCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the getArgusWordAddresses Completed event. It is declared only in this
    ''' namespace and is the last delegate in the namespace block.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub getArgusWordAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As getArgusWordAddressesCompletedEventArgs)
End Namespace
